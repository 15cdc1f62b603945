-- The database views behind the vw* classes of vellaLix.Data (one view per class, the class's
-- properties are the view's columns, in the same names). They read the tables of the persistent
-- classes, which XPO creates. Batches are separated by GO lines.

CREATE VIEW [dbo].[vwUsers] AS
SELECT u.UserID, ISNULL(u.UserFirstName, '') + ' ' + ISNULL(u.UserLastName, '') AS UserFirstLastName,
	u.UserFirstName, u.UserLastName, u.UserTitleGUID, u.RoleID, u.UserEnabled, u.UserEmailAddress
FROM Users u
GO

CREATE VIEW [dbo].[vwAvailableCalendars] AS
SELECT cv.UserCalendarViewGUID, cv.UserID, cv.PractitionerID AS CalendarVisibilityPractitionerID,
	ISNULL(p.UserFirstName, '') + ' ' + ISNULL(p.UserLastName, '') AS CalendarPractitionerFullName,
	cv.CalendarBackColour, cv.ShowCalendar, cv.CalendarOrder
FROM CalendarVisibility cv INNER JOIN Users p ON p.UserID = cv.PractitionerID
WHERE p.UserEnabled = 1
GO

CREATE VIEW [dbo].[vwAppointmentInvoiced] AS
SELECT ii.InvoiceItemGUID, ii.InvoiceItemAppointmentGUID AS AppointmentGUID, gl.GLGUID, gl.GLTransactionTypeID, gl.InvoiceStatus
FROM InvoicesItems ii INNER JOIN GeneralLedger gl ON gl.GLGUID = ii.GLGUID
WHERE ii.InvoiceItemAppointmentGUID IS NOT NULL
GO

CREATE VIEW [dbo].[vwThirdPartyInvoiceClients] AS
SELECT MIN(ii.InvoiceItemGUID) AS InvoiceItemGUID, gl.GLGUID, gl.GLID, gl.ClientGUID AS ThirdPartyGUID, gl.InvoiceStatus,
	gl.GLTransactionDateTime AS InvoiceDate, ii.InvoiceItemReferencedClientGUID
FROM InvoicesItems ii INNER JOIN GeneralLedger gl ON gl.GLGUID = ii.GLGUID
WHERE ii.InvoiceItemReferencedClientGUID IS NOT NULL
GROUP BY gl.GLGUID, gl.GLID, gl.ClientGUID, gl.InvoiceStatus, gl.GLTransactionDateTime, ii.InvoiceItemReferencedClientGUID
GO

CREATE VIEW [dbo].[vwGLInvoicesItemsByReferencedGLGUID_ClientGUID] AS
SELECT ii.InvoiceItemGUID, ii.GLGUID, gl.ClientGUID, ii.InvoiceItemReferencedClientGUID
FROM InvoicesItems ii INNER JOIN GeneralLedger gl ON gl.GLGUID = ii.GLGUID
GO

CREATE VIEW [dbo].[vwClientAddressExport] AS
SELECT a.AddressGUID, c.ClientGUID, t.Title, c.FirstName, c.LastName, a.AddressTypeGUID, at.AddressType,
	a.AddressLine1, a.AddressLine2, pc.Suburb, sr.StateRegion AS State, pc.Postcode
FROM Address a
	INNER JOIN Client c ON c.ClientGUID = a.ClientGUID
	LEFT OUTER JOIN Titles t ON t.TitleGUID = c.ClientTitleGUID
	LEFT OUTER JOIN AddressType at ON at.AddressTypeGUID = a.AddressTypeGUID
	LEFT OUTER JOIN Postcode pc ON pc.PostcodeGUID = a.PostcodeGUID
	LEFT OUTER JOIN StateRegion sr ON sr.StateID = pc.StateID
GO

CREATE VIEW [dbo].[vwClientEmailExport] AS
SELECT e.EmailGUID, c.ClientGUID, t.Title, c.FirstName, c.LastName, e.EmailAddress
FROM Email e
	INNER JOIN Client c ON c.ClientGUID = e.ClientGUID
	LEFT OUTER JOIN Titles t ON t.TitleGUID = c.ClientTitleGUID
GO

CREATE VIEW [dbo].[vwClientEmails] AS
SELECT c.ClientGUID AS ID, c.FriendlyClientID AS ClientID,
	(SELECT TOP 1 e.EmailAddress FROM Email e WHERE e.ClientGUID = c.ClientGUID ORDER BY e.PrimaryEmail DESC) AS Email,
	c.FirstName, c.LastName, c.MailingList,
	CASE WHEN EXISTS (SELECT 1 FROM Email e WHERE e.ClientGUID = c.ClientGUID AND e.Unsubscribed = 1) THEN 1 ELSE 0 END AS Unsubscribed
FROM Client c
WHERE EXISTS (SELECT 1 FROM Email e WHERE e.ClientGUID = c.ClientGUID)
GO

CREATE VIEW [dbo].[vwClientPhonePrint] AS
SELECT ct.ContactGUID, c.ClientGUID, c.FirstName AS ClientFirstName, c.LastName AS ClientLastName,
	ct.ContactDate, ct.ContactTime, cty.ContactType, ct.MessageDetail,
	ISNULL(u.UserFirstName, '') + ' ' + ISNULL(u.UserLastName, '') AS UserFirstLastName
FROM Contacts ct
	INNER JOIN Client c ON c.ClientGUID = ct.ClientGUID
	LEFT OUTER JOIN ContactTypes cty ON cty.ContactTypeID = ct.ContactTypeID
	LEFT OUTER JOIN Users u ON u.UserID = ct.UserID
GO

CREATE VIEW [dbo].[vwConsultationItems] AS
SELECT i.ItemGUID, i.ItemCode, i.ItemDescription, i.ItemSellPrice, i.ItemGST, i.ConsultationTypeColour
FROM Items i
WHERE i.IsConsultationType = 1
GO

CREATE VIEW [dbo].[vwDASSChartData] AS
SELECT cn.ConsultationGUID, a.ClientGUID, a.AppointmentDate, cn.CNumeric61, cn.CNumeric62, cn.CNumeric63
FROM Consultation cn INNER JOIN Appointments a ON a.AppointmentGUID = cn.AppointmentGUID
WHERE cn.CNumeric61 IS NOT NULL OR cn.CNumeric62 IS NOT NULL OR cn.CNumeric63 IS NOT NULL
GO

CREATE VIEW [dbo].[vwDASS21ChartData] AS
SELECT cn.ConsultationGUID, a.ClientGUID, a.AppointmentDate, cn.CNumeric64, cn.CNumeric65, cn.CNumeric66
FROM Consultation cn INNER JOIN Appointments a ON a.AppointmentGUID = cn.AppointmentGUID
WHERE cn.CNumeric64 IS NOT NULL OR cn.CNumeric65 IS NOT NULL OR cn.CNumeric66 IS NOT NULL
GO

CREATE VIEW [dbo].[vwHonosChartData] AS
SELECT cn.ConsultationGUID, a.ClientGUID, a.AppointmentDate, cn.CNumeric20
FROM Consultation cn INNER JOIN Appointments a ON a.AppointmentGUID = cn.AppointmentGUID
WHERE cn.CNumeric20 IS NOT NULL
GO

CREATE VIEW [dbo].[vwDailyTransactionSummary] AS
SELECT gl.GLGUID, gl.GLTransactionDateTime, e.MerchantID, pt.PaymentType, gl.GLAmount AS Amount, ISNULL(e.Amount, 0) AS TyroAmount
FROM GeneralLedger gl
	LEFT OUTER JOIN PaymentTypes pt ON pt.PaymentTypeGUID = gl.GLPaymentTypeGUID
	LEFT OUTER JOIN EFTPOSData e ON e.GLGUID = gl.GLGUID
WHERE gl.GLTransactionTypeID = 1
GO

CREATE VIEW [dbo].[vwEFTPOSReconciliation] AS
SELECT e.ID, e.TransactionDateTime, e.MerchantID, e.TerminalID, e.TransactionType, e.Status, e.Result, e.CardType, e.Amount, e.CashOut,
	e.AuthorisationCode, e.ReferenceNumber, e.ClientGUID, e.GLGUID, gl.GLAmount, gl.GLLocationID, gl.GLPractitionerID, gl.Reconciled
FROM EFTPOSData e LEFT OUTER JOIN GeneralLedger gl ON gl.GLGUID = e.GLGUID
GO

CREATE VIEW [dbo].[vwPaymentPrint_PayOnly] AS
SELECT pay.GLGUID, pay.GLID, pay.GLTransactionDateTime, pay.GLAmount, pay.GLEntryCreatedBy, pay.GLPaymentTypeGUID, pt.PaymentType,
	pay.ClientGUID, c.FirstName, c.LastName
FROM GeneralLedger pay
	LEFT OUTER JOIN Client c ON c.ClientGUID = pay.ClientGUID
	LEFT OUTER JOIN PaymentTypes pt ON pt.PaymentTypeGUID = pay.GLPaymentTypeGUID
WHERE pay.GLTransactionTypeID = 1
GO

CREATE VIEW [dbo].[vwAccountItems] AS
SELECT i.ItemGUID, i.ItemCode, i.ItemDescription, i.ItemLongDescription, i.ItemSellPrice, i.SellPriceIncludesGST, i.GSTApplicable,
	i.IsConsultationType, i.IsSaleable, a.AccountName
FROM Items i LEFT OUTER JOIN Account a ON a.AccountGUID = i.AccountGUID
WHERE ISNULL(i.ItemInactive, 0) = 0
GO

CREATE VIEW [dbo].[vwClientAppointments] AS
SELECT a.AppointmentGUID, a.ClientGUID, a.AppointmentDate, a.AppointmentStartTime, a.AppointmentEndTime, a.PractitionerID,
	ISNULL(u.UserFirstName, '') + ' ' + ISNULL(u.UserLastName, '') AS UserFirstLastName, i.ItemDescription, a.AppointmentCancelled
FROM Appointments a
	LEFT OUTER JOIN Users u ON u.UserID = a.PractitionerID
	LEFT OUTER JOIN Items i ON i.ItemGUID = a.AppointmentItemGUID
GO

-- what each client owes: invoice items (net price times quantity) less the payments allocated to
-- the invoices; only clients with something outstanding
CREATE VIEW [dbo].[vwOutstandingBalance] AS
SELECT gl.ClientGUID, SUM(inv.Total - ISNULL(paid.Paid, 0)) AS Outstanding
FROM GeneralLedger gl
	INNER JOIN (SELECT GLGUID, SUM((InvoiceItemSellPrice - ItemDiscount + ItemGSTAmount) * ItemQuantity) AS Total
		FROM InvoicesItems GROUP BY GLGUID) inv ON inv.GLGUID = gl.GLGUID
	LEFT OUTER JOIN (SELECT GLPaymentForGLGUID, SUM(AmountPaid) AS Paid
		FROM GeneralLedgerPayment GROUP BY GLPaymentForGLGUID) paid ON paid.GLPaymentForGLGUID = gl.GLGUID
WHERE gl.GLTransactionTypeID = 2
GROUP BY gl.ClientGUID
HAVING SUM(inv.Total - ISNULL(paid.Paid, 0)) <> 0
GO

-- the ledger entries as the transaction lists read them (class Transactions)
CREATE VIEW [dbo].[vwTransactions] AS
SELECT gl.GLGUID, gl.GLID, gl.GLTransactionTypeID, gl.ClientGUID, gl.GLReferenceToClientGUID, gl.GLTransactionDateTime, gl.GLAmount, gl.InvoiceStatus, gl.InvoicePrinted,
	(SELECT SUM(p.AmountPaid) FROM GeneralLedgerPayment p WHERE p.GLPaymentForGLGUID = gl.GLGUID) AS AmountPaid
FROM GeneralLedger gl
GO
