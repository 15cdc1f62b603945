' Lists every appointment of one client through a unit of work passed in by the caller. From the
' list the user can jump to an appointment or its invoice, print or email the list as a PDF, and
' delete selected future appointments. The constructor fills the practitioner and location lookups
' before it binds the grid, so their display text resolves on the first paint. Choosing a row
' stores its date in AppointmentDate, then either returns OK to a modal caller or tells the main
' form to open the appointment book there. Printing and emailing share one header builder, and
' deletions commit through the same session the grid reads from.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.Drawing.Printing


Namespace vellaLix.UI
Public Class ClientAppointmentsView

    ''' <summary>
    ''' Set from the focused row just before the form closes, so a caller that receives
    ''' DialogResult.OK can read the chosen date afterwards.
    ''' </summary>
    Public Property AppointmentDate As DateTime

    ''' <summary>
    ''' Supplied by the caller and never disposed here; the grid, both lookups and every delete use
    ''' it, so deletions act on the same objects the grid shows.
    ''' </summary>
    Private _session As DevExpress.Xpo.UnitOfWork
    ''' <summary>
    ''' Kept as text for the filter criteria; HyperLinkEdit1_OpenLink turns it into a Guid, so it
    ''' has to hold valid GUID text.
    ''' </summary>
    Private _clientGUID As String

    Sub New(ByVal session As DevExpress.Xpo.UnitOfWork, clientGUID As String, clientName As String)

        ' This call is required by the designer.
        Me.InitializeComponent()

        Me.Icon = My.Resources.bpa

        _session = session
        _clientGUID = clientGUID
        ' Add any initialization after the InitializeComponent() call.
        labelClient.Text = clientName
        repoPractitionerLUE.DataSource = GetPractitioners()
        repoPractitionerLUE.ValueMember = "UserID"
        repoPractitionerLUE.DisplayMember = "UserFirstLastName"
        repoLocationLUE.DataSource = GetLocations()
        repoLocationLUE.ValueMember = "LocationID"
        repoLocationLUE.DisplayMember = "Location"

        ' Binding happens after the lookups get their sources, so practitioner and location ids
        ' resolve to names as soon as the rows show.
        PopulateList()

        Me.colAppointmentDate.SortOrder = DevExpress.Data.ColumnSortOrder.Descending

        ' RowCount is read after binding, so a client with no appointments gets disabled OK and
        ' Print buttons; Email stays enabled.
        sbOK.Enabled = (gvAppointments.RowCount > 0)
        btnPrint.Enabled = (gvAppointments.RowCount > 0)
    End Sub

    Private Sub PopulateList()
        gcAppointments.DataSource = GetClientAppointments(_clientGUID)
    End Sub

    Function GetClientAppointments(clientGUID As String) As DevExpress.Xpo.XPCollection(Of Data.Appointments)

        ' The client GUID goes in as a criteria parameter, not joined into the text, and is
        ' matched through the Client reference of each appointment.
        Dim crit = DevExpress.Data.Filtering.CriteriaOperator.Parse("Client.ClientGUID = ?", clientGUID)
        Return New DevExpress.Xpo.XPCollection(Of Data.Appointments)(_session, crit)

    End Function

    Function GetPractitioners() As DevExpress.Xpo.XPCollection(Of Data.Users)
        Return New DevExpress.Xpo.XPCollection(Of Data.Users)(_session)
    End Function

    Function GetLocations() As DevExpress.Xpo.XPCollection(Of Data.Locations)
        Return New DevExpress.Xpo.XPCollection(Of Data.Locations)(_session)
    End Function

    Private Sub sbOK_Click(sender As Object, e As EventArgs) Handles sbOK.Click
        SetAppointmentDateAndClose()
    End Sub


    Private Sub SetAppointmentDateAndClose()
        ' Reads the date cell of the focused row as text, and the assignment turns that text back
        ' into a DateTime.
        Me.AppointmentDate = gvAppointments.GetRowCellValue(gvAppointments.FocusedRowHandle, colAppointmentDate).ToString
        ' A modal caller reads the result itself; otherwise the form closes first and the main
        ' form shows the appointment book at this client and date.
        If Me.Modal Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            MainForm.ShowNewWaitDialog("Loading Appointment...")
            Me.Close()

            ' Finds the open MainForm by name. AppointmentDate is already set, so the next line
            ' can still use it after Close.
            CType(My.Application.OpenForms().Item("MainForm"), MainForm).GetAppointmentBook()
            MainForm.ApptBook.GotoAppointment(_clientGUID, Me.AppointmentDate)

        End If

    End Sub

    Private Sub GotoInvoice()
        ' Continues only when the main form reports that the invoice view is available.
        If CType(My.Application.OpenForms().Item("MainForm"), MainForm).GetInvoiceView Then

            ' The appointment key comes from the GUID column of the focused row, not from the
            ' clicked cell.
            Dim ApptGUID As Guid = New Guid(gvAppointments.GetRowCellValue(gvAppointments.FocusedRowHandle, colAppointmentGUID).ToString)

            If Not IsAppointmentInvoiced(ApptGUID) Then
                XtraMessageBox.Show("Invoice not found. Please open the Invoice screen and select the Client to navigate to your record", "Invoice not found", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim gldGUID As Guid = GetGLGUID(ApptGUID)

            ' Stops at an empty GUID, so LoadGLRecord never receives a blank key.
            If gldGUID.Equals(Guid.Empty) OrElse gldGUID.ToString.Equals(String.Empty) Then
                XtraMessageBox.Show("Invoice ID not recognised. Please open the Invoice screen and select the Client to navigate to your record", "Invoice not recognised",
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' The invoice form is activated and this form closes only when LoadGLRecord reports
            ' success; on failure this form stays open.
            If CType(My.Application.OpenForms().Item("InvoiceMasterForm"), InvoiceMasterForm).LoadGLRecord(gldGUID.ToString) Then
                Me.Close()
                CType(My.Application.OpenForms().Item("InvoiceMasterForm"), InvoiceMasterForm).Activate()
            End If

        End If

    End Sub
    Public Function IsAppointmentInvoiced(AppointmentGUID As Guid) As Boolean

        ' This lookup takes the key as a string, while GetGLGUID passes the Guid itself.
        Return Data.vwAppointmentInvoiced.GetIsInvoiced(AppointmentGUID.ToString)

    End Function

    Public Function GetGLGUID(AppointmentGUID As Guid) As Guid

        Return Data.vwAppointmentInvoiced.GetGLGUID(AppointmentGUID)

    End Function

    Private Sub repoInvoicesHLE_Click(sender As Object, e As EventArgs) Handles repoInvoicesHLE.Click
        GotoInvoice()
    End Sub


    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' Hides the delete and invoice columns so they are left out of the printout.
        ' ShowPreviewDialog is modal, so they come back only after the preview closes.
        colDelete.Visible = False
        colInvoices.Visible = False
        Dim ps = New DevExpress.XtraPrinting.PrintingSystem()
        Dim link1 = New DevExpress.XtraPrinting.PrintableComponentLink(ps)
        link1.Component = gcAppointments
        link1.PaperKind = PaperKind.A4

        link1.Margins.Left = 25
        link1.Margins.Right = 25
        link1.Margins.Top = 25
        link1.Margins.Bottom = 25

        ' This handler writes the client and practice header above the grid; the email export adds
        ' the same handler.
        AddHandler link1.CreateReportHeaderArea, AddressOf link1_CreateReportHeaderArea
        link1.CreateDocument()
        link1.ShowPreviewDialog()
        colDelete.Visible = True
        colInvoices.Visible = True
    End Sub

    Private Sub link1_CreateReportHeaderArea(sender As Object, e As DevExpress.XtraPrinting.CreateAreaEventArgs)

        ' Text is left-aligned and centred vertically, in a bold copy of the form's own font.
        e.Graph.StringFormat = e.Graph.StringFormat.ChangeAlignment(StringAlignment.Near)
        e.Graph.StringFormat = e.Graph.StringFormat.ChangeLineAlignment(StringAlignment.Center)
        e.Graph.Font = New Font(Me.Font.FontFamily, Me.Font.Size, FontStyle.Bold)
        Dim sHeaderText As String = "All Appointments" & Environment.NewLine
        sHeaderText &= "Client Name: " & labelClient.Text & Environment.NewLine
        sHeaderText &= "Practice Name: " & CalteBex.Config.getDBOptionValue("PracticeName", "Not Set") & Environment.NewLine
        ' The three header lines and a trailing newline must fit in this fixed 350 by 50 box.
        Dim HeaderRect As Rectangle = New Rectangle(0, 0, 350, 50)
        e.Graph.DrawString(sHeaderText, Color.Blue, CType(HeaderRect, RectangleF), DevExpress.XtraPrinting.BorderSide.None)

    End Sub

    Private Sub btnEmail_Click(sender As Object, e As EventArgs) Handles btnEmail.Click


        Try
            'Create Report
            Dim FileName As String = My.Computer.FileSystem.SpecialDirectories.Temp & String.Format("\AppointmentList_{0}.pdf", labelClient.Text)

            colDelete.Visible = False
            colInvoices.Visible = False
            Dim ps = New DevExpress.XtraPrinting.PrintingSystem()
            Dim link = New DevExpress.XtraPrinting.PrintableComponentLink(ps)
            link.Component = gcAppointments
            link.PaperKind = PaperKind.A4

            link.Margins.Left = 25
            link.Margins.Right = 25
            link.Margins.Top = 25
            link.Margins.Bottom = 25

            AddHandler link.CreateReportHeaderArea, AddressOf link1_CreateReportHeaderArea
            ' Exports straight to PDF with no preview; the header handler still runs while the
            ' document is built.
            link.ExportToPdf(FileName)
            colDelete.Visible = True
            colInvoices.Visible = True

            Dim sAttachement As New List(Of String)
            sAttachement.Add(FileName)

            Dim emailaddrs As List(Of String) = GetClientEmailAddress()

            ' The address check runs after the PDF is written, so the file stays in the temp
            ' folder even when no address is found.
            If emailaddrs.Count = 0 Then
                XtraMessageBox.Show("No email address found for Client", "Send Appointment List", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim uEmail As New MPPresenter.uEmail(My.MyApplication.MPS)
            Dim Body As String = "All Appointments" & Environment.NewLine
            Body &= "Client Name: " & labelClient.Text & Environment.NewLine
            Body &= "Practice Name: " & CalteBex.Config.getDBOptionValue("PracticeName", "Not Set") & Environment.NewLine
            If uEmail.SendEmailEx(emailaddrs, Body, MPPresenter.uEmail.EmailMessageType.Letter,
                                     sAttachement, True, False, "Appointment List of " & labelClient.Text) Then
                XtraMessageBox.Show("Message Sent Successfully", "Send Appointment List", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                XtraMessageBox.Show("Message Failed", "Send Appointment List", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            XtraMessageBox.Show("Message Failed", "Send Appointment List", MessageBoxButtons.OK, MessageBoxIcon.Information)
            My.Application.ReportException(ex, False)
        End Try

    End Sub

    ''' <summary>
    ''' Returns at most one address. The first non-blank primary address wins; otherwise the first
    ''' non-blank other address is used. Example: with other a, primary b and primary c in that
    ''' order, the result is b. Primary c falls into the else branch, and other is already a.
    ''' </summary>
    Private Function GetClientEmailAddress() As List(Of String)

        Dim PrimaryEmailAddress As String = ""
        Dim OtherEmailAddress As String = ""

        ' Opens its own session on the default data layer instead of the form's unit of work, and
        ' the Using block disposes it.
        Using s As New DevExpress.Xpo.Session(DevExpress.Xpo.XpoDefault.DataLayer)

            Dim oClient As Data.Client = s.FindObject(Of Data.Client)(DevExpress.Data.Filtering.CriteriaOperator.Parse("[ClientGUID] = ?", _clientGUID))
            If oClient IsNot Nothing Then
                For Each oEmail In oClient.Emails
                    If String.IsNullOrWhiteSpace(oEmail.EmailAddress) = False Then
                        If oEmail.PrimaryEmail AndAlso PrimaryEmailAddress = "" Then
                            PrimaryEmailAddress = oEmail.EmailAddress
                        Else
                            If OtherEmailAddress = "" Then OtherEmailAddress = oEmail.EmailAddress
                        End If
                    End If
                Next
            End If
        End Using

        Dim EmailAddress As New List(Of String)

        If PrimaryEmailAddress <> "" Then
            EmailAddress.Add(PrimaryEmailAddress)
        Else
            If OtherEmailAddress <> "" Then
                EmailAddress.Add(OtherEmailAddress)
            End If
        End If

        Return EmailAddress

    End Function


    ''' <summary>
    ''' Runs for each cell as it is drawn. Rows that fail a rule get the disabled button editor
    ''' instead of the active one.
    ''' </summary>
    Private Sub gvAppointments_CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles gvAppointments.CustomRowCellEdit

        If e.Column.Name = "colInvoices" Then
            ' The invoice column's cell value is the appointment GUID, and it is checked against
            ' the invoiced view.
            If Not IsAppointmentInvoiced(New Guid(e.CellValue.ToString)) Then
                e.RepositoryItem = repoDisabledInvoicesBE
            End If
        End If

        'Disable the delete button by disabling both the check edit and the ButtonEdit
        If e.Column.Name = "colDelete" Then
            ' Or, unlike OrElse, evaluates both sides, so the invoiced lookup runs even for past
            ' rows. A past or invoiced appointment cannot be deleted from its row.
            If IsFutureDate(Convert.ToDateTime(gvAppointments.GetRowCellValue(e.RowHandle, colAppointmentDate))) = False _
            Or IsAppointmentInvoiced(New Guid(gvAppointments.GetRowCellValue(e.RowHandle, colAppointmentGUID).ToString)) Then
                e.RepositoryItem = repoDisabledInvoicesBE
            End If
        End If

    End Sub

    Private Function IsFutureDate(apptmentDate As DateTime) As Boolean
        ' Strictly later than now; an appointment at this exact moment counts as past.
        If apptmentDate > DateTime.Now Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub HyperLinkEdit1_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles HyperLinkEdit1.OpenLink

        ClientSearchControlNew.GoToClient(New Guid(_clientGUID), Me)

    End Sub

    ''' <summary>
    ''' Caches the tooltip for the last hovered row, so moving within one cancelled cell does not
    ''' query the cancellation reason again.
    ''' </summary>
    Private lastRowHandle As Integer = -1
    Private lastInfo As DevExpress.Utils.ToolTipControlInfo = Nothing

    Private Sub ToolTipController1_GetActiveObjectInfo(ByVal sender As Object,
        ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs) Handles ToolTipController1.GetActiveObjectInfo
        ' Acts only when no other tooltip is set and the mouse is over the grid, and only for
        ' cells in the cancelled column.
        If e.Info Is Nothing AndAlso e.SelectedControl Is gcAppointments Then
            Dim view As GridView = DirectCast(gcAppointments.FocusedView, GridView)
            Dim info As GridHitInfo
            info = view.CalcHitInfo(e.ControlMousePosition)
            If info.InRowCell AndAlso info.Column.Equals(colAppointmentCancelled) Then
                If lastRowHandle <> info.RowHandle Then
                    lastRowHandle = info.RowHandle
                    ' The tooltip object is keyed on row and column, so the controller treats each
                    ' row as a separate target.
                    lastInfo = New ToolTipControlInfo(New GridToolTipInfo(view, New CellToolTipInfo(info.RowHandle, info.Column, "Text")), GetCancelledReason(info.RowHandle))
                End If
                e.Info = lastInfo
            End If
        End If
    End Sub

    Private Function GetCancelledReason(rowHandle As Int32) As String

        Dim CancellationText As String = ""
        Dim item = gvAppointments.GetRowCellValue(rowHandle, colCancellationReason)
        If Not IsNothing(item) Then
            ' The cell holds a cancellation reason key; an empty GUID means no reason, and the
            ' tooltip text stays empty.
            If Not Guid.Empty.Equals(item) Then
                ' Uses a short-lived unit of work that is disposed right after the reason text is
                ' read.
                Dim session As New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer)
                CancellationText = session.GetObjectByKey(Of Data.CancellationReason)(item).CancellationReason_
                session.Dispose()
            End If
        End If
        Return CancellationText

    End Function

    Private Sub repoApptDateHLE_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles repoApptDateHLE.OpenLink
        SetAppointmentDateAndClose()
    End Sub

    ''' <summary>
    ''' Walks the row handles 0 to RowCount-1 in the grid's current order and keeps the appointments
    ''' whose IsSelected flag is set.
    ''' </summary>
    Private Function GetSelectedItems() As List(Of Data.Appointments)

        Dim items As New List(Of Data.Appointments)

        For i = 0 To gvAppointments.RowCount - 1
            Dim appointment As Data.Appointments = TryCast(gvAppointments.GetRow(i), Data.Appointments)
            If appointment.IsSelected Then
                items.Add(TryCast(gvAppointments.GetRow(i), Data.Appointments))
            End If
        Next

        Return items

    End Function

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles sbDeleteSelectedAppointments.Click

        Dim selectedItems As List(Of Data.Appointments) = GetSelectedItems()

        If selectedItems Is Nothing Then
            XtraMessageBox.Show("There are no items to delete.", "Cancelled", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Shows the same message as the Nothing check when no rows are ticked.
        If selectedItems.Count <= 0 Then
            XtraMessageBox.Show("There are no items to delete.", "Cancelled", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If XtraMessageBox.Show(String.Format("You are about to delete   {0}   Appointment/s. Do you wish to proceed?", selectedItems.Count), "Confirm Deletion", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
            Dim index As Integer = 0
            For Each item In selectedItems
                index += 1
                MainForm.ShowNewWaitDialog(String.Format("Deleting Appointment/s... {0} of {1}", index, selectedItems.Count))
                ' Each appointment is deleted and committed on its own, so a failure partway
                ' leaves the earlier deletions saved.
                _session.Delete(item)
                _session.CommitChanges()
            Next

            ' Ignore tells the caller that appointments were deleted rather than one being chosen,
            ' so it can refresh.
            Me.DialogResult = System.Windows.Forms.DialogResult.Ignore
            Me.Close()

        End If
    End Sub

    Private Sub sbCancel_Click(sender As Object, e As EventArgs) Handles sbCancel.Click
        ' Closing a modal form this way leaves DialogResult at Cancel, so AppointmentDate is not
        ' used.
        Me.Close()
    End Sub
End Class
End Namespace
