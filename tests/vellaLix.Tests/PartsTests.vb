' Tests the assessment panels, the bulk-bill claim path, the health-fund terminal claim, the
' schedule-fee import and the spine panel, each against its own new database. Each fact first
' calls UseNewDatabase so that it never sees another fact's rows. Helpers build what the code
' under test reads. ShowPanel hosts a panel on a shown form and binds it to a new consultation,
' and Answer sets one item's radio group. NewInvoice commits a provider, MBS item, client,
' appointment and invoice. StartClaimingService starts a local claiming server and registers its
' URL and a certificate thumbprint in settings. Results are read back through a fresh UnitOfWork,
' so only values written to the database are checked.
Imports System.Security.Cryptography.X509Certificates
Imports System.Windows.Forms
Imports CalteBex
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports vellaLix.Data

' The smaller parts joined to the program (issue 22): BelteZa's assessment panels, PelvaRio's
' Medicare claiming over the claiming service stand-in and TelriRa's HealthPoint claims over the
' Tyro stand-in, each with the program's own classes and a database of the SQL Server stand-in.
Public Class PartsTests

    ' A certificate of the practice (public part only) that Main finds by its thumbprint in the
    ' user's store, as it finds the one Medicare issued.
    Private Const PracticeCertificate As String = "MIICIDCCAYmgAwIBAgIUHFYubDeVjxpsvZc8wsVNvqGlfeowDQYJKoZIhvcNAQELBQAwITEfMB0GA1UEAwwWdmVsbGFMaXggdGVzdCBwcmFjdGljZTAgFw0yNjEyMTQxNjM1NDlaGA8yMTI2MTEyMDE2MzU0OVowITEfMB0GA1UEAwwWdmVsbGFMaXggdGVzdCBwcmFjdGljZTCBnzANBgkqhkiG9w0BAQEFAAOBjQAwgYkCgYEAoOcdMmIEyQoc8ZpEef5n7MMUCPibHGYAZvcTSDkSeJxG4f0yXi/Emm2A15N5xOPFXehKL6AHRLwkVxLQC3PFFHcyBjM0MhvObOgj3sAYljOtrjMrDVdhZIP/4S2uD0ut7n3IGwP6agj2BW7vmpFJS8DnosZ/tJJAYujeuW7Hi+UCAwEAAaNTMFEwHQYDVR0OBBYEFAEVT2iiYTMecDC7YnDyIGm13sGKMB8GA1UdIwQYMBaAFAEVT2iiYTMecDC7YnDyIGm13sGKMA8GA1UdEwEB/wQFMAMBAf8wDQYJKoZIhvcNAQELBQADgYEAiZxyQcP29Tt0/akKMrCIF9OiSRUKWjaXBlmvLHYNZXzjBV++9ui3qjRJFoqcOm6Z5xI0V1ume/AMVoQexhJLiFlc/wJhbFOH9PC2fcVnYPEDVda81Le+P0k7uNSqfuDbfqC2mpHikb8FGkJNcZbrm+lT0n6tPy7/ppvhgDLgz54="

    ''' <summary>
    ''' Every fact calls this first with its own database name, so facts do not share rows.
    ''' </summary>
    Private Shared Sub UseNewDatabase(dbName As String)
        TestDatabase.CreateDatabase(dbName)
        TestDatabase.CreateFirstUser()
    End Sub

    ' Shows the panel on a form, as the client screen hosts it, and binds it to a new consultation.
    Private Shared Function ShowPanel(Of T As {Control, BelteZa.IPracticeControl, New})(uow As UnitOfWork, ByRef consultation As Consultation) As T
        ' The client and consultation live in the caller's unit of work, so they are saved only
        ' when the caller commits. The consultation goes back through the ByRef argument so the
        ' test can read its key afterwards.
        Dim c = New Client(uow) With {.FirstName = "Ann", .LastName = "Lee", .ClientEntryTypeID = CEntryType.CurrentClient}
        consultation = New Consultation(uow) With {.ClientGUID = c.ClientGUID, .ConsultationDate = Today}
        Dim panel As New T
        Dim host As New Form
        host.Controls.Add(panel)
        ' The form is shown and messages are pumped before LoadConsultation, so the panel is
        ' created and laid out before it is bound, as on the client screen.
        host.Show()
        Application.DoEvents()
        panel.LoadConsultation(consultation, "Ann Lee")
        Return panel
    End Function

    Private Shared Sub Answer(panel As Control, name As String, value As Object)
        ' Find searches nested controls and takes the first match. If the name does not exist,
        ' indexing the empty result throws.
        Dim rb = panel.Controls.Find(name, True)(0)
        ' The item's page is brought into view first, as the user does before answering it.
        rb.Show()
        Application.DoEvents()
        ' K10 items hold their radio group as rgrpK10. Any other control found here is cast as a
        ' DASS-21 item with RadioGroup1, so a name of another type fails the cast.
        If TypeOf rb Is BelteZa.rbK10 Then
            CType(rb, BelteZa.rbK10).rgrpK10.EditValue = value
        Else
            CType(rb, BelteZa.rbDASS21).RadioGroup1.EditValue = value
        End If
        ' Pumping messages again lets the panel's change handlers run before the next answer or
        ' assertion.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub K10AnswersGiveTheirTotalAndAreSavedWithTheConsultation()
        UseNewDatabase("vellaLixTestPartsK10")
        Dim consultation As Consultation = Nothing
        Dim id As Guid
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim k10 = ShowPanel(Of BelteZa.K10)(uow, consultation)
            For i = 1 To 10
                ' Items 1–5 get 2 and items 6–10 get 4, so the total is 5×2 + 5×4 = 30, which
                ' Level maps to "Very high".
                Answer(k10, "RbK10" & i, CDec(If(i <= 5, 2, 4)))
            Next
            Assert.Equal(30, k10.Score)
            Assert.Equal("Very high", BelteZa.K10.Level(k10.Score))
            id = consultation.ConsultationGUID
            ' Only this commit writes the values the panel put on the consultation into the
            ' database.
            uow.CommitChanges()
            k10.FindForm().Close()
        End Using
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim saved = uow.GetObjectByKey(Of Consultation)(id)
            ' The total is stored in CNumeric40, and the answers in CText48 as each value followed
            ' by a semicolon, in item order.
            Assert.Equal(30D, saved.CNumeric40)
            Assert.Equal("2;2;2;2;2;4;4;4;4;4;", saved.CText48)
        End Using
    End Sub

    <Fact>
    Public Sub DASS21AnswersAddUpBySubscaleAndAreSavedWithTheConsultation()
        UseNewDatabase("vellaLixTestPartsDASS21")
        Dim consultation As Consultation = Nothing
        Dim id As Guid
        ' Running totals per subscale, keyed by the Tag each item carries (D, A or S).
        Dim expected As New Dictionary(Of String, Integer) From {{"D", 0}, {"A", 0}, {"S", 0}}
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim dass = ShowPanel(Of BelteZa.DASS21)(uow, consultation)
            For i = 1 To 21
                ' Depression items answered 6, anxiety 2, stress 0.
                Dim scale = CStr(dass.Controls.Find("RbDASS" & i, True)(0).Tag)
                ' The value depends on the item's subscale Tag, not its number, so the expected
                ' totals hold whatever order the items are in.
                Dim value = If(scale = "D", 6, If(scale = "A", 2, 0))
                expected(scale) += value
                Answer(dass, "RbDASS" & i, value)
            Next
            id = consultation.ConsultationGUID
            uow.CommitChanges()
            dass.FindForm().Close()
        End Using
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim saved = uow.GetObjectByKey(Of Consultation)(id)
            ' Depression and anxiety totals go to CNumeric64 and CNumeric65. Every stress answer
            ' is 0, so CNumeric66 must be 0.
            Assert.Equal(CDec(expected("D")), saved.CNumeric64)
            Assert.Equal(CDec(expected("A")), saved.CNumeric65)
            Assert.Equal(0D, saved.CNumeric66)
            ' CText39 holds one entry per item. Empty pieces, such as the one after a trailing
            ' separator, are dropped before counting.
            Assert.Equal(21, saved.CText39.Split(";"c).Count(Function(s) s <> ""))
        End Using
    End Sub

    ' An invoice of one MBS item for a referred appointment of a client with a Medicare card, by
    ' the first user at a location where that user has a provider number in auth group 4321.
    Private Shared Function NewInvoice(uow As UnitOfWork, withReferral As Boolean) As GeneralLedger
        ' The user with key 1 must already exist in the database.
        Dim user = uow.GetObjectByKey(Of Users)(1)
        Dim loc As New Locations(uow) With {.Location = "Rooms", .LocationTypeCode = "R"}
        ' The location is committed on its own first, so its LocationID is set before the invoice
        ' takes it below.
        uow.CommitChanges()
        Dim group As New MedicareAuthGroup(uow) With {.AuthGroupId = 4321, .AuthGroupName = "Practice", .AuthGroupActive = True}
        Dim pd As New ProviderDetails(uow) With {.User = user, .Location = loc, .ProviderNumber = "2447791K", .MedicareAuthGroup = group, .Active = True}
        Dim mbs As New MBS(uow) With {.ItemNum = "10960", .Description = "Physiotherapy health service", .Benefit85 = 55.35D}
        Dim c As New Client(uow) With {.FirstName = "Ann", .LastName = "Lee", .ClientEntryTypeID = CEntryType.CurrentClient,
            .DateOfBirth = New Date(1970, 5, 1), .MedicareNo = "2950 12345 1", .MedicareReferenceNumber = 1, .HealthFundMemberID = "HF778"}
        ' Without a referral, the appointment's referral link stays Nothing;
        ' BulkBillClaimWithoutReferralIsNotLodged relies on that case.
        Dim referral As Referral = Nothing
        If withReferral Then referral = New Referral(uow) With {.Client = c, .ReferralDate = New Date(2026, 1, 5),
            .Referrers = New Referrers(uow) With {.ReferrerProviderID = "2054321A"}}
        ' Today is read once, so the appointment date and its 9–10 start and end times fall on the
        ' same day.
        Dim day = Today
        Dim appt As New Appointments(uow) With {.Client = c, .PractitionerID = 1, .AppointmentDate = day,
            .AppointmentStartTime = day.AddHours(9), .AppointmentEndTime = day.AddHours(10), .AppointmentReferralGUID = referral}
        Dim inv As New GeneralLedger(uow) With {.Client = c, .GLPractitionerID = 1, .GLLocationID = loc.LocationID, .GLTransactionDateTime = Now}
        ' The line is charged at 80 while the MBS benefit is 55.35. The bulk-bill test pays 55.35,
        ' and the HealthPoint test expects a claim amount of 80.
        inv.InvoicesItems.Add(New InvoicesItems(uow) With {.InvoiceItemCode = "10960", .InvoiceItemDescription = "Physiotherapy",
            .InvoiceItemSellPrice = 80D, .ItemQuantity = 1, .Appointment = appt})
        ' This commit saves the group, provider, MBS item, client, referral, appointment and
        ' invoice together.
        uow.CommitChanges()
        Return inv
    End Function

    ' Closes the claim dialog with OK once it is shown, as the user does to lodge the claim.
    Private Shared Function ConfirmClaimDetails() As Timer
        ' A WinForms Timer ticks on the UI thread. It can therefore set DialogResult while
        ' ProcessClaim waits in the dialog's modal loop.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               ' The open forms are copied into an array first, because closing
                               ' the dialog changes Application.OpenForms during the loop.
                               For Each f In Application.OpenForms.Cast(Of Form)().ToArray()
                                   If TypeOf f Is PelvaRio.ClaimDetails Then f.DialogResult = DialogResult.OK
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    Friend Shared Function StartClaimingService() As ClaimingService.ClaimingServer
        ' Port 0 lets the system pick a free port. The listener is stopped at once so the claiming
        ' server can bind to that port.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim server As New ClaimingService.ClaimingServer(port)
        server.Start()
        ' The claiming code reads its base URL from this setting, so it talks to the local server
        ' just started.
        Config.SetRegistryValue("ClaimingBaseURL", server.BaseUrl)
        Dim cert As New X509Certificate2(Convert.FromBase64String(PracticeCertificate))
        Using store As New X509Store(StoreName.My, StoreLocation.CurrentUser)
            store.Open(OpenFlags.ReadWrite)
            store.Add(cert)
        End Using
        ' The thumbprint is computed from the certificate bytes, so it matches the entry just
        ' added to the store.
        Config.SetRegistryValue("MedicareCertificateThumbPrint", cert.Thumbprint)
        Return server
    End Function

    <Fact>
    Public Sub BulkBillClaimIsLodgedAndItsStatusComesBack()
        UseNewDatabase("vellaLixTestPartsBulkBill")
        Using server = StartClaimingService()
            ' The payment is built in the same unit of work as the invoice, so ProcessClaim
            ' reaches the invoice, its item and its appointment through it.
            Dim uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim inv = NewInvoice(uow, True)
            Dim pay As New PaymentDetails(uow) With {.Invoice = inv, .PayMethodName = PayMethod.BulkBill, .Amount = 55.35D}
            Dim message As String = ""
            ' The timer must run before ProcessClaim shows ClaimDetails modally, and it is stopped
            ' once the call returns.
            Dim t = ConfirmClaimDetails()
            Dim result = PelvaRio.Main.ProcessClaim(pay, message)
            t.Stop()
            ' ProcessClaim returns 0 on success and fills message. The message is also the
            ' assertion text if the claim fails.
            Assert.True(result = 0, message)
            Assert.Contains("ClaimID: 1000", message)

            ' A fresh unit of work sees only the history rows that ProcessClaim wrote to the
            ' database.
            Dim history = New XPCollection(Of MedicareClaimHistory)(New UnitOfWork(XpoDefault.DataLayer))
            Assert.Equal("1000", history(0).ClaimID)
            Assert.Equal(4321, history(0).AuthGroupID)
            ' CheckStatus reads the status of the claims in history from the server. It is
            ' SUBMITTED right after lodging, and PROCESSED once SimulateProcess marks claim 1000
            ' in group 4321.
            Assert.Equal("SUBMITTED", PelvaRio.Main.CheckStatus(history))

            PelvaRio.Main.SimulateProcess("1000", "4321")
            Assert.Equal("PROCESSED", PelvaRio.Main.CheckStatus(history))
            ' A new unit of work is needed to see the status and benefit that CheckStatus wrote
            ' back.
            Dim processed = New UnitOfWork(XpoDefault.DataLayer).FindObject(Of MedicareClaimHistory)(CriteriaOperator.Parse("ClaimID = '1000'"))
            Assert.Equal("PROCESSED", processed.ClaimStatus)
            Assert.Equal(55.35D, processed.benefitBenefitPaid)
        End Using
    End Sub

    <Fact>
    Public Sub BulkBillClaimWithoutReferralIsNotLodged()
        UseNewDatabase("vellaLixTestPartsNoReferral")
        Using server = StartClaimingService()
            Dim uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim pay As New PaymentDetails(uow) With {.Invoice = NewInvoice(uow, False), .PayMethodName = PayMethod.BulkBill}
            Dim message As String = ""
            ' -1 means the claim was refused before it reached the server, so no history row
            ' exists afterwards.
            Assert.Equal(-1, PelvaRio.Main.ProcessClaim(pay, message))
            Assert.StartsWith("No Referral defined for Item 10960", message)
            Assert.Equal(0, New XPCollection(Of MedicareClaimHistory)(New UnitOfWork(XpoDefault.DataLayer)).Count)
        End Using
    End Sub

    <Fact>
    Public Sub HealthPointClaimIsCompletedThroughTheTerminal()
        UseNewDatabase("vellaLixTestPartsHealthPoint")
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)
        Dim inv = NewInvoice(uow, True)
        Dim status As String = ""
        ' A return of 0 is an approved claim, and status receives the terminal's reply text.
        Assert.Equal(0, TelriRa.TyroHealthPoint.ProcessClaim("MID77", "TID7", inv, status, False))
        Assert.Contains("APPROVED", status)

        ' Nothing as criteria returns the first claim; this database holds only the one made
        ' above.
        Dim claim = New UnitOfWork(XpoDefault.DataLayer).FindObject(Of HealthFundClaims)(Nothing)
        Assert.Equal("APPROVED", claim.ClaimStatus)
        Assert.Equal(80D, claim.ClaimAmount)
        Assert.Equal(40D, claim.BenefitAmount)
        ' Today's report, asked for by a yyyyMMdd date, must list the claim under its
        ' TransactionID as reftag, with the same benefit of 40.
        Dim report = New TelriRa.TyroHealthPoint().GetClaimsReconciliationReport("MID77", "TID7", Format(Today, "yyyyMMdd"))
        Assert.Contains(report.claim, Function(c) c.reftag = claim.TransactionID AndAlso c.privatehealthfundtotalbenefitamount = 40D)
    End Sub

    ' The schedule-fee import reads the practice's fee site; a local folder (file://) stands in for
    ' the FTP site, laid out the same way.
    <Fact>
    Public Sub MBSUpdaterImportsTheLatestScheduleFile()
        UseNewDatabase("vellaLixTestPartsMBS")
        Dim site = IO.Path.Combine(IO.Path.GetTempPath(), "vellaLixFeeSite" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(IO.Path.Combine(site, "MBS"))
        Dim updater As New PelvaRio.MBSUpdater(New Uri(site).AbsoluteUri, "", "")
        ' With an empty MBS folder, Process reports NoFileFound.
        Assert.Equal(PelvaRio.ImportResult.NoFileFound, updater.Process())

        ' File names are month and year in the current culture. The empty older file must be
        ' passed over in favour of the newer one.
        Dim month = New Date(2026, 7, 1).ToString("MMMM yyyy")
        IO.File.WriteAllText(IO.Path.Combine(site, "MBS", New Date(2025, 11, 1).ToString("MMMM yyyy") & ".xml"), "<MBS_XML/>")
        IO.File.WriteAllText(IO.Path.Combine(site, "MBS", month & ".xml"),
            "<MBS_XML><Data><ItemNum>10960</ItemNum><Description>Physiotherapy</Description><ScheduleFee>65.10</ScheduleFee><Benefit85>55.35</Benefit85></Data>" &
            "<Data><ItemNum>10970</ItemNum><ScheduleFee>65.10</ScheduleFee><Benefit85>55.35</Benefit85></Data></MBS_XML>")
        ' A new updater is created so that it lists the folder again after the files were written.
        updater = New PelvaRio.MBSUpdater(New Uri(site).AbsoluteUri, "", "")
        Assert.Equal(month, updater.LatestFile)
        Assert.Equal(PelvaRio.ImportResult.None, updater.Process())
        ' Both Data rows are imported, including 10970, which has no Description.
        Assert.Equal(2, updater.ImportedLines)
        Dim mbs = New UnitOfWork(XpoDefault.DataLayer).FindObject(Of MBS)(CriteriaOperator.Parse("ItemNum = '10960'"))
        ' Fees are read as decimals, so 65.10 is stored as 65.1.
        Assert.Equal(65.1D, mbs.ScheduleFee)
        Assert.Equal(55.35D, mbs.Benefit85)
        ' The temporary site is removed only when every assertion above has passed.
        IO.Directory.Delete(site, True)
    End Sub

    ' The manipulation panel keeps the cervical, thoracic and lumbar segments in the three fields
    ' it is given; a finding on one segment is written to its region's field and read back.
    <Fact>
    Public Sub SpineFindingIsKeptInItsRegionsField()
        UseNewDatabase("vellaLixTestPartsSpine")
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim consultation As New Consultation(uow) With {.ConsultationDate = Today}
            ' The three field names are given for cervical, thoracic and lumbar, in that order.
            Dim spine As New BelteZa.Spine("Manipulation", "ManipulationLayoutItem", "CText41", "CText38", "CText37")
            Dim host As New Form
            host.Controls.Add(spine)
            host.Show()
            spine.LoadConsultation(consultation, "Ann Lee")
            ' Segment 9 is T1/T2, the first thoracic one; 2 is the right side.
            CType(spine.Controls.Find("CtlLeftRight9", True)(0), BelteZa.ctlLeftRight).EditValue = 2
            ' The other regions' fields stay Nothing because no segment in them was set.
            Assert.Null(consultation.CText41)
            ' Each thoracic segment is stored as its value followed by three separators. Setting
            ' T1/T2 to 2 gives "2;;;", then "0;;;" for the other 11 thoracic segments, 12 in all.
            Assert.Equal("2;;;" & String.Concat(Enumerable.Repeat("0;;;", 11)), consultation.CText38)
            Assert.Null(consultation.CText37)

            ' A second panel loaded from the same consultation must show the value again, which
            ' proves the field is read back as well as written.
            Dim reloaded As New BelteZa.Spine("Manipulation", "ManipulationLayoutItem", "CText41", "CText38", "CText37")
            host.Controls.Add(reloaded)
            reloaded.LoadConsultation(consultation, "Ann Lee")
            Assert.Equal(2, CType(reloaded.Controls.Find("CtlLeftRight9", True)(0), BelteZa.ctlLeftRight).EditValue)
            ' Closing the shown host form disposes both panels with it.
            host.Close()
        End Using
    End Sub

End Class
