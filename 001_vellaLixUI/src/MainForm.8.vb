' Part of the main ribbon window. It opens the invoice, report and maintenance child windows
' inside the main form, and each opener first checks the user's rights through PermittedToRun. It
' keeps two most-recently-used lists, for clients and for transactions: they are loaded from text
' files, refreshed whenever an entry is opened successfully, pruned when an entry no longer
' resolves, and written back in reverse index order. It also shows note alerts, shows and hides
' the shared wait form, and keeps the expanded navigation group in step with the visible ribbon
' pages. A background worker asks an updater whether an update message is pending.
Option Explicit On 

Imports System.IO
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Utils
Imports DevExpress.Utils.Frames

Imports vellaLix.UI

Namespace vellaLix.UI
Partial Public Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements MPPresenter.IMain, MPSync.ISyncView, MPGCal.IGCal, TelriRa.ITyro

    Public Property AlertFormShowing As Boolean Implements MPPresenter.IMain.AlertFormShowing
        Set(Value As Boolean)
            _alertFormShowing = Value
        End Set
        Get
            Return _alertFormShowing
        End Get
    End Property

    ''' <summary>
    ''' Each tick hands off to UpdateStatusAndNotes, so how often status and notes are refreshed
    ''' depends only on NotificationTimer's interval.
    ''' </summary>
    Private Sub NotificationTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotificationTimer.Tick

        UpdateStatusAndNotes()

    End Sub

    ''' <summary>
    ''' Wraps the title and text in an AlertInfo and shows it through the form's single
    ''' AlertControl1, with this form as the alert's owner.
    ''' </summary>
    Private Sub ShowAlertControl(ByVal title As String, ByVal message As String)

        Dim alert As New AlertInfo(title, message)
        ' 3 hours
        With AlertControl1
            ' AutoFormDelay is in milliseconds, and 3 × 60 × 60 × 1000 = 10,800,000, so the alert
            ' stays on screen unless the user closes it sooner.
            .AutoFormDelay = 3 * 60 * 60 * 1000
            ' With HTML off, note text is shown literally, so any tags typed into a note appear as
            ' plain characters.
            .AllowHtmlText = False
            .Show(Me, alert)
        End With

    End Sub

    ''' <summary>
    ''' Build and show the alert control with relevant details in it
    ''' </summary>
    ''' <param name="Note">A Note object</param>
    Public Sub ShowNotifier(Note As Data.Notes) Implements MPPresenter.IMain.ShowNotifier

        ' Each call overwrites this field, so it only holds the GUID of the most recently shown
        ' note.
        _NotificationID = Note.NoteGUID
        Dim strTitle As String = Note.NoteCreated.ToString()
        Dim strContent As String = Note.NoteText
        ' An empty or Nothing note body is replaced with a fixed placeholder, so the alert never
        ' opens with blank content.
        If String.IsNullOrEmpty(strContent) Then
            strContent = "No message body set"
        End If
        If String.IsNullOrEmpty(strTitle) Then
            strTitle = "No Title"
        End If

        ShowAlertControl(strTitle, strContent)

    End Sub

#Region "View Methods"

    Private Sub barbtnitemInvoices_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmInvoices.ItemClick
        GetInvoiceView()
    End Sub

    ''' <summary>
    ''' Returns False only when the permission check fails. Otherwise it returns True after either
    ''' creating the invoice window or bringing forward the instance that is already open.
    ''' OpenTransaction relies on this, because it calls LoadGLRecord on whichever InvoiceMasterForm
    ''' is open afterwards.
    ''' </summary>
    Public Function GetInvoiceView() As Boolean Implements MPPresenter.IMain.GetInvoiceView

        Dim itemExists As InvoiceMasterForm
        Dim myCursor As Cursor

        If Not PermittedToRun(2000) Then
            Return False
        End If

        ' The previous cursor is saved before the wait cursor is set, and it is restored in
        ' Finally, so a failure while opening the form cannot leave the wait cursor showing.
        myCursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            ' OpenForms is looked up by the form's Name, so at most one InvoiceMasterForm is kept
            ' open through this path.
            If My.Application.OpenForms("InvoiceMasterForm") Is Nothing Then
                Dim invoice As New InvoiceMasterForm
                invoice.MdiParent = Me
                invoice.Show()
                invoice.BringToFront()
            Else
                itemExists = My.Application.OpenForms("InvoiceMasterForm")
                itemExists.Show()
                itemExists.BringToFront()
            End If
        Finally
            Cursor.Current = myCursor
        End Try

        Return True

    End Function

#Region "MRUList"

    ''' <summary>
    ''' The same key is removed from both lists, because the caller does not say which list holds
    ''' it.
    ''' </summary>
    Friend Sub RemoveFromMostRecentLists(clientGUID As String) Implements MPPresenter.IMain.RemoveFromMostRecentLists
        arMRUClientList.RemoveElement(clientGUID)
        arMRUTransactionList.RemoveElement(clientGUID)
    End Sub

    ''' <summary>
    ''' Labels passed in are pipe-delimited strings such as "GUID|Name", and
    ''' MRUArrayList.InsertElement decides where they go in the list.
    ''' </summary>
    Friend Sub AddToMostRecentList(ByVal name As String, arList As MRUArrayList)

        arList.InsertElement(name)

    End Sub

    ''' <summary>
    ''' If the file is missing, the list is left as it was. Otherwise each line is fed to
    ''' InsertElement in file order until ReadLine returns Nothing at end of file.
    ''' </summary>
    Private Sub InitMostRecentList(arList As MRUArrayList, fileName As String)

        If System.IO.File.Exists(fileName) Then
            Dim file As StreamReader = System.IO.File.OpenText(fileName)

            ' Populate list from file
            Dim s As String = file.ReadLine
            Do While Not s Is Nothing
                AddToMostRecentList(s, arList)
                s = file.ReadLine
            Loop
            file.Close()
        End If

    End Sub

    ''' <summary>
    ''' Writes one line per entry as GUID|Name|Checked|TransactionType. The loop runs from the last
    ''' index down to 0, so a list with three entries is written as index 2, then 1, then 0. Reading
    ''' the file back therefore feeds InsertElement the entries last-first.
    ''' </summary>
    Private Sub SaveMostRecentList(arList As MRUArrayList, fileName As String)

        Try
            Dim file As StreamWriter = System.IO.File.CreateText(fileName)
            For index As Integer = arList.Count - 1 To 0 Step -1
                Dim strName As String = arList(index).ToString()
                Dim strGUID As String = arList.GetLabelGUID(strName)
                ' Entries for which GetLabelGUID returns an empty string are not written, so they
                ' are dropped on the next load.
                If Not strGUID.Equals(String.Empty) Then
                    file.WriteLine(String.Format("{0}|{1}|{2}|{3}",
                                                     strGUID, strName, arList.GetLabelChecked(strName), arList.GetTransactionType(strName)))
                End If
            Next
            file.Close()
        Catch
            ' catch all possible errors; after all, this is
            ' running while the application is closing down
        End Try

    End Sub

    ' Called whenever the user clicks on one of the client labels in the AppMenuControl
    Private Sub OnClientLabelClicked(ByVal sender As Object, ByVal e As System.EventArgs)

        OpenClient(sender)

    End Sub

    ''' <summary>
    ''' Handler for transaction labels in the application menu; like the client handler, it expects
    ''' the sender to be an AppMenuFileLabel.
    ''' </summary>
    Private Sub OnTransactionLabelClicked(ByVal sender As Object, ByVal e As System.EventArgs)

        OpenTransaction(sender)

    End Sub

    ''' <summary>
    ''' The label's Tag carries the client GUID as text and its Text carries the display name, and
    ''' the two are joined as "GUID|Name" for the MRU list. An empty Tag, or a client that
    ''' ClientExists does not find, shows a warning and removes the stale entry. A found client is
    ''' opened and then re-added to the list.
    ''' </summary>
    Private Sub OpenClient(ByVal sender As Object)

        Dim strGUIDandName As String
        Dim strName As String = DirectCast(sender, DevExpress.XtraBars.Ribbon.AppMenuFileLabel).Tag.ToString()
        strGUIDandName = strName & "|" & DirectCast(sender, DevExpress.XtraBars.Ribbon.AppMenuFileLabel).Text
        If String.IsNullOrEmpty(strName) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Invalid Client ID - please select the Client from the dropdown list.", "Invalid Client ID recorded", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            arMRUClientList.RemoveElement(strName)
            Exit Sub
        End If
        If MPPresenter.MainPresenter.ClientExists(strName) Then
            ' The GUID text is parsed only after ClientExists has confirmed the record.
            GetClientView(New System.Guid(strName), False)
            ' The label is re-added only after the client view has been requested, so entries that
            ' fail validation never return to the list.
            AddToMostRecentList(strGUIDandName, arMRUClientList)
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Client " & DirectCast(sender, DevExpress.XtraBars.Ribbon.AppMenuFileLabel).Text & " is not in the system.", "Client not found", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            arMRUClientList.RemoveElement(strName)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' The invoice window must be open before LoadGLRecord can be called on it. If the permission
    ''' check inside GetInvoiceView fails, nothing else happens.
    ''' </summary>
    Private Sub OpenTransaction(ByVal sender As Object)

        Dim sTransaction As String

        If Not GetInvoiceView() Then Exit Sub

        sTransaction = DirectCast(sender, DevExpress.XtraBars.Ribbon.AppMenuFileLabel).Tag.ToString()
        If sTransaction.Equals(String.Empty) Then
            XtraMessageBox.Show("Invoice ID not recognised. Please open the Invoice screen and select the Client to navigate to your record", "Invoice not recognised", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim invdate As String = ""
        ' Mid is 1-based, so starting at tipLength − 6 returns the last seven characters of the
        ' tooltip. For a 20-character tooltip this is Mid(tip, 14), which is characters 14 through
        ' 20.
        Dim tipLength As Integer = Len(DirectCast(sender, DevExpress.XtraBars.Ribbon.AppMenuFileLabel).ToolTip)
        If tipLength >= 6 Then
            invdate = Mid(DirectCast(sender, DevExpress.XtraBars.Ribbon.AppMenuFileLabel).ToolTip, tipLength - 6)
        End If
        ' Builds the label as ID|Text||date, leaving the third field empty.
        Dim sLabel As String = String.Format("{0}|{1}||{2}",
                                             sTransaction,
                                             DirectCast(sender, DevExpress.XtraBars.Ribbon.AppMenuFileLabel).Text,
                                             invdate)

        ' The entry is promoted in the MRU list only if the record loads. If loading fails, the
        ' transaction ID is removed so the dead entry disappears from the menu.
        If CType(My.Application.OpenForms("InvoiceMasterForm"), InvoiceMasterForm).LoadGLRecord(sTransaction) Then

            AddToMostRecentList(sLabel, arMRUTransactionList)
        Else

            arMRUTransactionList.RemoveElement(sTransaction)
        End If

    End Sub

#End Region

    Private Sub barbtnItmClientAnalysis_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnItmClientAnalysis.ItemClick
        GetClientAnalysis()
    End Sub

    ''' <summary>
    ''' The window comes from My.Forms, so repeated clicks reuse the same default instance rather
    ''' than opening a new one. The "REPORT" tag is set on report windows opened in this way.
    ''' </summary>
    Private Sub GetClientAnalysis()
        Dim myReport As ClientReports
        Dim myCursor As Cursor
        If Not PermittedToRun(1013) Then
            Exit Sub
        End If
        myCursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            myReport = My.Forms.ClientReports
            myReport.MdiParent = Me
            myReport.Tag = "REPORT"
            myReport.Show()
            myReport.BringToFront()
        Finally
            Cursor.Current = myCursor
        End Try

    End Sub

    ''' <summary>
    ''' Shared, so it can be called without a MainForm instance. Silent suppresses the denial
    ''' message, but the result of HasPermission is returned either way.
    ''' </summary>
    Friend Shared Function PermittedToRun(ByVal PermissionID As Integer, Optional ByVal Silent As Boolean = False) As Boolean
        Dim blnPermitted As Boolean = Data.PermissionsManager.HasPermission(PermissionID)

        If Not blnPermitted AndAlso Not Silent Then


            ' The message includes the numeric permission ID so the user can quote it to an
            ' administrator.
            XtraMessageBox.Show(String.Format("Permission to carry out the selected action is denied{0}" &
                                              "Please see your vellaLix Administrator. (Permission: {1})", vbNewLine, PermissionID), "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
        Return blnPermitted
    End Function

    ''' <summary>
    ''' Each ribbon button handler below only forwards to its matching Get method, and that method
    ''' performs the permission check.
    ''' </summary>
    Private Sub barbtnitemDraftInvoices_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitemDraftInvoices.ItemClick
        GetDraftInvoices()
    End Sub

    Private Sub barbtnitmApptNotInvoiced_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmApptNotInvoiced.ItemClick
        GetAppointmentsNotInvoiced()
    End Sub

    Private Sub barbtnitmApptSummary_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmApptSummary.ItemClick
        GetAppointmentSummaryReport()
    End Sub

    Private Sub barbtnitmClientBirthdays_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmClientBirthdays.ItemClick
        GetClientBirthdayList()
    End Sub

    Private Sub barbtnitmClientExport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmClientExport.ItemClick
        GetContactDetailsExport()
    End Sub

    Private Sub barbtnitmClientStats_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmClientStats.ItemClick
        GetClientStats()
    End Sub

    Private Sub barbtnitmItemSalesReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmItemSalesReport.ItemClick
        GetItemSalesReport()
    End Sub

    Private Sub barbtnitmOutstandingBalance_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmOutstandingBalance.ItemClick
        GetOutstandingBalanceReport()
    End Sub

    Private Sub barbtnitmOutstandingInvoices_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmOutstandingInvoices.ItemClick
        GetOutstandingInvoices()
    End Sub

    Private Sub barbtnitmPaymentDetails_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmPaymentDetails.ItemClick
        GetBankingReport()
    End Sub

    Private Sub barbtnitmReferralReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmReferralReport.ItemClick
        GetReferralReport()
    End Sub

    Private Sub barbtnitmTransactionSummary_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmTransactionSummary.ItemClick
        GetTransactionSummary()
    End Sub

    ''' <summary>
    ''' HIServiceAuditLogReport is used by its bare type name, which in VB refers to the form's
    ''' default instance, so the same window is reused.
    ''' </summary>
    Private Sub GetHIServiceAuditLog()

        Dim myCursor As Cursor

        If Not PermittedToRun(1031) Then
            Exit Sub
        End If

        myCursor = Cursor.Current

        Try
            Cursor.Current = Cursors.WaitCursor
            With HIServiceAuditLogReport
                .Tag = "REPORT"
                .MdiParent = Me
                .Show()
                .BringToFront()
            End With

        Finally
            Cursor.Current = myCursor
        End Try

    End Sub

    Private Sub GetHIServiceErrorLog()

        Dim myCursor As Cursor

        If Not PermittedToRun(1017) Then
            Exit Sub
        End If

        myCursor = Cursor.Current

        Try
            Cursor.Current = Cursors.WaitCursor
            With HIServiceErrorLogReport
                .Tag = "REPORT"
                .MdiParent = Me
                .Show()
                .BringToFront()
            End With

        Finally
            Cursor.Current = myCursor
        End Try

    End Sub

    Private Sub GetClientStats()

        Dim myReport As ClientStats
        Dim myCursor As Cursor
        If Not PermittedToRun(1006) Then
            Exit Sub
        End If
        myCursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            myReport = My.Forms.ClientStats
            myReport.Tag = "REPORT"
            myReport.MdiParent = Me
            myReport.Show()
            myReport.BringToFront()
        Finally
            Cursor.Current = myCursor
        End Try

    End Sub

    Private Sub GetDraftInvoices()
        Dim myReport As DraftInvoices
        Dim myCursor As Cursor
        If Not PermittedToRun(1001) Then
            Exit Sub
        End If
        myCursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            myReport = My.Forms.DraftInvoices
            myReport.Tag = "REPORT"
            myReport.MdiParent = Me
            myReport.Show()
            myReport.BringToFront()
        Finally
            Cursor.Current = myCursor
        End Try

    End Sub

    ''' <summary>
    ''' The wait dialog is shown before the cursor is changed and hidden after the Try block has
    ''' finished.
    ''' </summary>
    Private Sub GetFullClientList()
        Dim myReport As ClientExportExtended
        Dim myCursor As Cursor
        If Not PermittedToRun(1012) Then
            Exit Sub
        End If
        ShowNewWaitDialog("Loading Client List...")
        myCursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            myReport = My.Forms.ClientExportExtended
            myReport.Tag = "REPORT"
            myReport.MdiParent = Me
            myReport.Show()
            myReport.BringToFront()
        Finally
            Cursor.Current = myCursor
        End Try
        HideNewWaitDialog()

    End Sub

    ''' <summary>
    ''' Shown modally, and Using disposes the form as soon as ShowDialog returns.
    ''' </summary>
    Private Sub GetContactDetailsExport()
        If Not PermittedToRun(1003) Then
            Exit Sub
        End If
        ' Pass parent clients to export and allow selection of other clients
        Using ClientExport As New ContactDetailExportForm(Nothing)
            ClientExport.StartPosition = FormStartPosition.CenterScreen
            ClientExport.ShowDialog()
        End Using
    End Sub

    Private Sub GetTaskMasterReport()

        Dim myReport As TasksMasterReport
        Dim myCursor As Cursor

        If Not PermittedToRun(1023) Then Exit Sub

        myCursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            ' A new instance is created on every call, unlike the My.Forms reports, so each click
            ' opens another window.
            myReport = New TasksMasterReport
            myReport.Tag = "REPORT"
            myReport.MdiParent = Me
            myReport.Show()
            myReport.BringToFront()
        Finally
            Cursor.Current = myCursor
        End Try

    End Sub

    Private Sub GetAppointmentSummaryReport()

        Dim myCursor As Cursor

        If Not PermittedToRun(1002) Then Exit Sub

        myCursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim myReport As New AppointmentSummaryReport
            myReport.Tag = "REPORT"
            myReport.MdiParent = Me
            myReport.Show()
            myReport.BringToFront()
        Finally
            Cursor.Current = myCursor
        End Try

    End Sub

    Private Sub GetNoFutureBookingsSummaryReport()

        Dim myCursor As Cursor

        ' Uses the same permission ID as GetAppointmentSummaryReport.
        If Not PermittedToRun(1002) Then Exit Sub

        myCursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim myReport As New NoFutureBookingsSummaryReport
            myReport.Tag = "REPORT"
            myReport.MdiParent = Me
            myReport.Show()
            myReport.BringToFront()
        Finally
            Cursor.Current = myCursor
        End Try

    End Sub

    Private Sub GetAppointmentsNotInvoiced()

        Dim myReport As AppointmentsNotInvoiced
        Dim myCursor As Cursor

        If Not PermittedToRun(1000) Then
            Exit Sub
        End If

        myCursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            myReport = My.Forms.AppointmentsNotInvoiced
            myReport.Tag = "REPORT"
            myReport.MdiParent = Me
            myReport.Show()
            myReport.BringToFront()
        Finally
            Cursor.Current = myCursor
        End Try

    End Sub

    Private Sub GetClientBirthdayList()

        Dim myReport As ClientBirthdaysView
        Dim myCursor As Cursor

        If Not PermittedToRun(1005) Then
            Exit Sub
        End If

        myCursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            myReport = New ClientBirthdaysView
            myReport.Tag = "REPORT"
            myReport.MdiParent = Me
            myReport.Show()
            myReport.BringToFront()
        Finally
            Cursor.Current = myCursor
        End Try

    End Sub

    Private Sub GetItemSalesReport()
        Dim myReport As ItemSalesReport
        Dim myCursor As Cursor

        If Not PermittedToRun(1004) Then
            Exit Sub
        End If
        myCursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            myReport = My.Forms.ItemSalesReport
            myReport.Tag = "REPORT"
            myReport.MdiParent = Me
            myReport.Show()
            myReport.BringToFront()
        Finally
            Cursor.Current = myCursor
        End Try
    End Sub

    Private Sub GetOutstandingBalanceReport()

        Dim myReport As OutstandingBalance
        Dim myCursor As Cursor

        If Not PermittedToRun(1007) Then
            Exit Sub
        End If

        myCursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            myReport = My.Forms.OutstandingBalance
            myReport.Tag = "REPORT"
            myReport.MdiParent = Me
            myReport.Show()
            myReport.BringToFront()
        Finally
            Cursor.Current = myCursor
        End Try

    End Sub

    Private Sub GetOutstandingBalanceSummaryReport()

        Dim myReport As OutstandingBalanceSummary
        Dim myCursor As Cursor

        ' Uses the same permission ID as GetOutstandingBalanceReport.
        If Not PermittedToRun(1007) Then
            Exit Sub
        End If

        myCursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            myReport = My.Forms.OutstandingBalanceSummary
            myReport.Tag = "REPORT"
            myReport.MdiParent = Me
            myReport.Show()
            myReport.BringToFront()
        Finally
            Cursor.Current = myCursor
        End Try

    End Sub

    Private Sub GetOutstandingInvoices()

        Dim myReport As OutstandingInvoices
        Dim myCursor As Cursor

        If Not PermittedToRun(1008) Then
            Exit Sub
        End If

        myCursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            myReport = My.Forms.OutstandingInvoices
            myReport.Tag = "REPORT"
            myReport.MdiParent = Me
            myReport.Show()
            myReport.BringToFront()
        Finally
            Cursor.Current = myCursor
        End Try

    End Sub

    Private Sub GetBankingReport()

        Dim myReport As BankingReport
        Dim myCursor As Cursor
        If Not PermittedToRun(1009) Then
            Exit Sub
        Else
            myCursor = Cursor.Current
            Try
                Cursor.Current = Cursors.WaitCursor
                myReport = My.Forms.BankingReport
                myReport.Tag = "REPORT"
                myReport.MdiParent = Me
                myReport.Show()
                myReport.BringToFront()
            Finally
                Cursor.Current = myCursor
            End Try
        End If

    End Sub

    Private Sub GetReferralReport()

        Dim myReport As ReferralReport
        Dim myCursor As Cursor
        If Not PermittedToRun(1011) Then
            Exit Sub
        End If
        myCursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            myReport = My.Forms.ReferralReport
            myReport.Tag = "REPORT"
            myReport.MdiParent = Me
            myReport.Show()
            myReport.BringToFront()
        Finally
            Cursor.Current = myCursor
        End Try

    End Sub

    ''' <summary>
    ''' Opens a new window each time and, unlike most openers here, sets no wait cursor and does not
    ''' call BringToFront.
    ''' </summary>
    Private Sub GetTransactionSummary()

        If Not PermittedToRun(1010) Then
            Exit Sub
        End If

        Dim myReport As New TransactionReport
        myReport.Tag = "REPORT"
        myReport.MdiParent = Me
        myReport.Show()

    End Sub

    Private Sub GetQuoteSummary()

        ' Uses the same permission ID as GetTransactionSummary.
        If Not PermittedToRun(1010) Then
            Exit Sub
        End If

        Dim myReport As New QuoteReport
        myReport.Tag = "REPORT"
        myReport.MdiParent = Me
        myReport.Show()

    End Sub

    ''' <summary>
    ''' When IsMDITabClicked is True, the matching view is already showing, so it is not opened
    ''' again; group names not listed here open no view. For every group except "configure buttons"
    ''' and "search" (compared in lower case), spaces are stripped from the name to find both the
    ''' nav group and the ribbon tag. For example, "Data Maintenance" expands
    ''' "navgrpDataMaintenance" and passes "DataMaintenance" to UpdateRibbonPages.
    ''' </summary>
    Private Sub UpdateNavigation(GroupName As String, Optional IsMDITabClicked As Boolean = False)

        Select Case GroupName
            Case "Appointments"
                If Not IsMDITabClicked Then GetAppointmentBook()
            Case "Clients"
                If Not IsMDITabClicked Then GetClientView(Guid.Empty, False)
            Case "Invoices"
                If Not IsMDITabClicked Then GetInvoiceView()
            Case "Reminders"
                If Not IsMDITabClicked Then GetReminderView()
        End Select

        If GroupName.ToLower <> "configure buttons" AndAlso GroupName.ToLower <> "search" Then
            NavBarControlMain.Groups(String.Format("navgrp{0}", Replace(GroupName, " ", ""))).Expanded = True

            UpdateRibbonPages(Replace(GroupName, " ", ""))
        End If

    End Sub

    ''' <summary>
    ''' Shows and selects each page whose Tag equals the group name, and hides every other page
    ''' except those tagged "NoAssociatedNavGroup", which keep their current visibility. If several
    ''' pages match, the last one is left selected. Every page needs a non-Nothing Tag for ToString
    ''' to work.
    ''' </summary>
    Private Sub UpdateRibbonPages(GroupName As String)
        For Each pg As RibbonPage In RibbonControl1.Pages
            If pg.Tag.ToString.Equals(GroupName) Then
                pg.Visible = True
                RibbonControl1.SelectedPage = pg
            Else
                If Not pg.Tag.ToString.Equals("NoAssociatedNavGroup") Then pg.Visible = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' AddHandler does not check for existing subscriptions, so each call adds another copy of both
    ''' handlers, and they then run once per copy on every event. The "ANH" message boxes appear
    ''' only when _debugStartup is set.
    ''' </summary>
    Private Sub AddNavHandlers()
        If My.Application._debugStartup Then MsgBox("ANH1")
        AddHandler XtraTabbedMdiManager1.SelectedPageChanged, AddressOf XtraTabbedMdiManager1_SelectedPageChanged

        ' Add handler for all nav links
        AddHandler NavBarControlMain.MouseUp, AddressOf NavBarControlMain_MouseUp
        If My.Application._debugStartup Then MsgBox("ANH2")
    End Sub

    ''' <summary>
    ''' The wait form's owner is found by looking up "MainForm" in OpenForms. The final False
    ''' argument to ShowForm stops DevExpress from throwing if a wait form is already open. Pair
    ''' each call with HideNewWaitDialog.
    ''' </summary>
    Public Sub ShowNewWaitDialog(ByVal text As String) Implements MPPresenter.IMain.ShowNewWaitDialog

        SplashScreenManager.ShowForm(System.Windows.Forms.Application.OpenForms("MainForm"), GetType(NewWaitForm), True, True, False)
        SplashScreenManager.Default.SetWaitFormDescription(text)

    End Sub

    Public Sub HideNewWaitDialog() Implements MPPresenter.IMain.HideNewWaitDialog

        ' Closing is skipped when no splash manager exists or no form is visible, so this can be
        ' called even when no wait form is showing.
        If SplashScreenManager.Default IsNot Nothing Then

            If SplashScreenManager.Default.IsSplashFormVisible Then
                ' Close the Wait Form.
                SplashScreenManager.CloseForm(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only hits on a row or cell open a view; clicks on empty space, indents or headers do
    ''' nothing. The node's maintenance-item value is passed unchanged to GetMaintenanceView.
    ''' </summary>
    Private Sub treelistDataMaintenance_MouseDown(sender As Object, e As MouseEventArgs) Handles treelistDataMaintenance.MouseDown

        ' Get information about the point where a user clicked.
        Dim hi As TreeListHitInfo = treelistDataMaintenance.CalcHitInfo(e.Location)
        ' Check whether a node was clicked.
        If hi.HitInfoType = HitInfoType.Row OrElse hi.HitInfoType = HitInfoType.Cell Then
            ' Open the view for the selected node.
            If Not IsNothing(hi.Node(treelistcolMaintenanceItem)) Then
                GetMaintenanceView(hi.Node.GetValue(treelistcolMaintenanceItem))
            End If
        End If

    End Sub

    Private Sub treelistLetters_MouseDown(sender As Object, e As MouseEventArgs) Handles treelistLetters.MouseDown

        ' Get information about the point where a user clicked.
        Dim hi As TreeListHitInfo = treelistLetters.CalcHitInfo(e.Location)
        ' Check whether a node was clicked.
        If hi.HitInfoType = HitInfoType.Row OrElse hi.HitInfoType = HitInfoType.Cell Then
            ' Open the letter for the selected node.
            If Not IsNothing(hi.Node(treelistcolLetters)) Then
                ' The letter node's value is converted to a string with CStr and passed with
                ' Nothing and False as the remaining arguments.
                GetLetter(CStr(hi.Node.GetValue(treelistcolLetters)), Nothing, False)
            End If
        End If

    End Sub

    Private Sub treelistLetters_GetSelectImage(sender As Object, e As GetSelectImageEventArgs) Handles treelistLetters.GetSelectImage

        ' Every node in the letters tree uses the same fixed image index.
        e.NodeImageIndex = 61

    End Sub

    Private Sub treelistDataMaintenance_GetSelectImage(sender As Object, e As GetSelectImageEventArgs) Handles treelistDataMaintenance.GetSelectImage

        ' Each maintenance node's image index is read from its own treelistcolImageIndex value and
        ' converted to Integer, so nodes can show different icons.
        e.NodeImageIndex = CType(e.Node.GetValue(treelistcolImageIndex), Integer)

    End Sub

#Region "Backgroundworker"

    ''' <summary>
    ''' Declared WithEvents so the Handles clause on mbsbgworker_DoWork is connected to whichever
    ''' worker instance is assigned here.
    ''' </summary>
    Private WithEvents mbsbgworker As System.ComponentModel.BackgroundWorker

    Private Sub CheckMBSImportBackground()

        ' A new worker is created and started on every call, replacing the previous one.
        mbsbgworker = New System.ComponentModel.BackgroundWorker
        mbsbgworker.WorkerSupportsCancellation = True
        mbsbgworker.RunWorkerAsync()

    End Sub

    Private Sub mbsbgworker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles mbsbgworker.DoWork

        ' Runs on a thread-pool thread and touches no controls. Its only output is the
        ' mbsUpdateRequired field, which should not be relied on until the work has finished.
        Dim myUpdater As New PelvaRio.MBSUpdater(My.MyApplication.MPS.FTPSiteAddress, My.MyApplication.MPS.FTPUsername, My.MyApplication.MPS.FTPPassword)

        mbsUpdateRequired = myUpdater.MessageForUpdate()

    End Sub

#End Region


#End Region


End Class
End Namespace
