-- The vellaLix database: the tables, rows and procedure that the program's own SQL reads and that
-- no persistent (XPO) class creates. XPO creates the tables of the persistent classes itself.
-- Batches are separated by GO lines.

-- database version and keyed values (Config.getLocalDBVersion, canConnectToLocalDatabase, DeleteAppointmentsTable)
CREATE TABLE [dbo].[dbinfo_](
	[KeyName] [nvarchar](50) NOT NULL,
	[KeyValue] [nvarchar](255) NULL,
 CONSTRAINT [PK_dbinfo_] PRIMARY KEY CLUSTERED ([KeyName] ASC)
)
GO
INSERT INTO [dbo].[dbinfo_] ([KeyName], [KeyValue]) VALUES (N'DBVER', N'6000')
GO

-- practice options (Config.getDBOptionValue/setDBOptionValue)
CREATE TABLE [dbo].[options_](
	[OptionKey] [nvarchar](100) NOT NULL,
	[OptionValue] [nvarchar](max) NULL,
 CONSTRAINT [PK_options_] PRIMARY KEY CLUSTERED ([OptionKey] ASC)
)
GO
-- Config.GetNextFormattedClientID reads these three as numbers and a format
INSERT INTO [dbo].[options_] ([OptionKey], [OptionValue]) VALUES (N'Anaesthetist_Client_IDLatest', N'0')
INSERT INTO [dbo].[options_] ([OptionKey], [OptionValue]) VALUES (N'Anaesthetist_Client_IDLength', N'6')
INSERT INTO [dbo].[options_] ([OptionKey], [OptionValue]) VALUES (N'Anaesthetist_Client_IDFormat', N'{0}')
INSERT INTO [dbo].[options_] ([OptionKey], [OptionValue]) VALUES (N'Invoice_Numbering_Per_Location', N'No')
GO

-- the lists of the maintenance screen (MainForm.LoadDataMaintenanceLinks, BaseMaintenance.LoadControl)
CREATE TABLE [dbo].[MaintenanceItems](
	[MaintenanceItemsGUID] [uniqueidentifier] NOT NULL,
	[AppComponent] [nvarchar](100) NULL,
	[MaintenanceItemDescription] [nvarchar](100) NULL,
	[MaintenanceItemDescriptionLong] [ntext] NULL,
	[ItemVisible] [bit] NULL,
 CONSTRAINT [PK_MaintenanceItems] PRIMARY KEY CLUSTERED ([MaintenanceItemsGUID] ASC)
)
GO
INSERT INTO [dbo].[MaintenanceItems] ([MaintenanceItemsGUID], [MaintenanceItemDescription], [MaintenanceItemDescriptionLong], [AppComponent], [ItemVisible]) VALUES
(NEWID(), N'Accounts', N'Accounts that invoices and payments are posted to', N'AccountView', 1),
(NEWID(), N'Items', N'Items and services that are invoiced, with their fees', N'ItemsView', 1),
(NEWID(), N'Titles', N'Titles used in client and referrer names', N'TitlesView', 1),
(NEWID(), N'Referrers', N'Referrers who refer clients to the practice', N'ReferrersMainView', 1),
(NEWID(), N'Referral Sources', N'Where referrals come from', N'ReferralSourceView', 1),
(NEWID(), N'Health Funds', N'Private health funds', N'HealthFundView', 1),
(NEWID(), N'Referral Reasons', N'Reasons given for referrals', N'ReferralReasonView', 1),
(NEWID(), N'Supplements', N'Supplements a client can take', N'SupplementsView', 1),
(NEWID(), N'Medical Conditions', N'Medical conditions a client can have', N'MedicalConditionsView', 1),
(NEWID(), N'Meeting Types', N'Types of meetings in the appointment book', N'MeetingTypeView', 1),
(NEWID(), N'Phone Types', N'Kinds of phone numbers', N'PhoneTypesView', 1),
(NEWID(), N'Payment Types', N'Ways a payment can be made', N'PaymentTypesView', 1),
(NEWID(), N'States and Regions', N'States and regions used in addresses', N'StateRegionView', 1),
(NEWID(), N'Occupations', N'Occupations a client can have', N'OccupationsView', 1),
(NEWID(), N'Postcodes', N'Suburbs and their postcodes', N'PostcodesView', 1),
(NEWID(), N'Medications', N'Medications a client can take', N'MedicationsView', 1),
(NEWID(), N'Cancellation Reasons', N'Reasons given when an appointment is cancelled', N'CancellationReasonView', 1),
(NEWID(), N'Third Party Billers', N'Third parties that are billed for a client''s services', N'ThirdPartyBillersView', 1),
(NEWID(), N'Ethnicity', N'Ethnicities recorded for clients', N'EthnicityView', 1),
(NEWID(), N'Centrelink Benefit Types', N'Centrelink benefit types', N'BenefitTypesView', 1),
(NEWID(), N'Marital Status', N'Marital status values', N'MaritalStatusView', 1),
(NEWID(), N'Expense Categories', N'Categories of expenses', N'CategoryExpensesView', 1),
(NEWID(), N'Custom Lists', N'Lists the practice defines itself', N'CustomListView', 1),
(NEWID(), N'Custom List Items', N'Items of the practice''s own lists', N'CustomListItemView', 1),
(NEWID(), N'Custom List Fields', N'Fields of the practice''s own lists', N'CustomListFieldView', 1),
(NEWID(), N'GST Codes', N'GST codes and rates', N'GSTCodeView', 1),
(NEWID(), N'Holidays', N'Public holidays and closures', N'HolidayView', 1),
(NEWID(), N'Client Bulk Edit', N'Change many client records at once', N'ClientBulkEditView', 1),
(NEWID(), N'Snippets', N'Text snippets for notes and letters', N'SnippetsView', 1),
(NEWID(), N'Snippet Categories', N'Categories of text snippets', N'SnippetCategoryView', 1),
(NEWID(), N'Reports', N'Custom reports', N'ReportsView', 1),
(NEWID(), N'Task Templates', N'Templates for tasks', N'TaskTemplatesView', 1),
(NEWID(), N'Segments', N'Client segments', N'SegmentView', 1),
(NEWID(), N'Client Segments', N'Clients in each segment', N'ClientSegmentView', 1),
(NEWID(), N'Appointment Statuses', N'Statuses an appointment can have', N'AppointmentStatusView', 1),
(NEWID(), N'Client HI Lookup', N'Individual Healthcare Identifier lookups for clients', N'ClientHILookupView', 1),
(NEWID(), N'MBS Items', N'Medicare Benefits Schedule items', N'MBSView', 1),
(NEWID(), N'DVA Items', N'Department of Veterans'' Affairs fee items', N'DVAView', 1),
(NEWID(), N'Authorisation Groups', N'Groups of users and their permissions', N'AuthGroupView', 1),
(NEWID(), N'Reminder Templates', N'Templates for appointment reminders', N'ReminderTemplateView', 1)
GO

-- the older tables that Config still reads (network check, next appointment, next invoice/payment/refund numbers)
CREATE TABLE [dbo].[Clients_](
	[RecID] [int] IDENTITY(1,1) NOT NULL,
 CONSTRAINT [PK_Clients_] PRIMARY KEY CLUSTERED ([RecID] ASC)
)
GO
CREATE TABLE [dbo].[Appointments_](
	[CaseID] [int] IDENTITY(1,1) NOT NULL,
	[ClientID] [uniqueidentifier] NULL,
	[CaseDate] [datetime] NULL,
 CONSTRAINT [PK_Appointments_] PRIMARY KEY CLUSTERED ([CaseID] ASC)
)
GO
CREATE TABLE [dbo].[Invoices_](
	[InvoiceID] [int] NOT NULL,
	[LocationID] [int] NULL
)
GO
CREATE TABLE [dbo].[Payments_](
	[PaymentID] [int] NOT NULL,
	[LocationID] [int] NULL
)
GO
CREATE TABLE [dbo].[Refunds_](
	[RefundID] [int] NOT NULL,
	[LocationID] [int] NULL
)
GO

-- a client's appointments that no invoice item refers to yet (AddInvoiceItem); it reads the
-- Appointments and InvoicesItems tables that XPO creates
CREATE PROCEDURE [dbo].[sp_ClientAppointmentsNotInvoiced]
	@ClientGUID uniqueidentifier
AS
SELECT a.AppointmentGUID, a.AppointmentStartTime
FROM Appointments a
WHERE a.ClientGUID = @ClientGUID
	AND ISNULL(a.AppointmentCancelled, 0) = 0
	AND NOT EXISTS (SELECT 1 FROM InvoicesItems ii WHERE ii.InvoiceItemAppointmentGUID = a.AppointmentGUID)
ORDER BY a.AppointmentStartTime
GO
