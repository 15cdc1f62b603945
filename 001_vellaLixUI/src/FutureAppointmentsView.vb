' Shows appointments dated after today, for one practitioner or for all of them, in a grid bound
' to an XPO collection. The grid, the lookup editors and the deletes all use one UnitOfWork owned
' by the form. Per row, the cell-edit handler swaps the invoice and delete cells to a disabled
' editor. The tooltip handler shows the cancellation reason over the cancelled column. Printing
' previews the grid under a three-line header. Deleting removes the flagged rows, commits, and
' closes the form with an Ignore result.
Imports DevExpress.Utils
Imports DevExpress.Utils.Behaviors
Imports DevExpress.Utils.Frames
Imports DevExpress.Utils.Html
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports CalteBex

Namespace vellaLix.UI
Public Class FutureAppointmentsView
    
    Private _appointmentDate As Date
    ''' <summary>
    ''' The grid rows, the lookup lists and the deletions all come from this one session. So the
    ''' objects deleted later are the same instances the grid displays, and a single CommitChanges
    ''' saves them.
    ''' </summary>
    Private _session As UnitOfWork
    Private _clientGUID As Guid
    Private _practitionerID As Integer
    ''' <summary>
    ''' Tooltip cache: -1 means no row has been hovered yet, and lastInfo holds the tooltip built
    ''' for lastRowHandle.
    ''' </summary>
    Private lastRowHandle As Integer = -1
    Private lastInfo As ToolTipControlInfo = Nothing
#Region " Properties "
    Public Property AppointmentDate() As DateTime
        Get
            Return _appointmentDate
        End Get
        Set(ByVal value As DateTime)
            _appointmentDate = value
        End Set
    End Property
    Public Property ClientGUID() As Guid
        Get
            Return _clientGUID
        End Get
        Set(ByVal value As Guid)
            _clientGUID = value
        End Set
    End Property
#End Region
    Public Sub New(ByVal practitionerID As Integer, ByVal practitionerName As String)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Icon = My.Resources.bpa
        ' The session must exist before GetPractitioners, GetLocations and PopulateList run,
        ' because each of them builds its collection on it.
        _session = New UnitOfWork(XpoDefault.DataLayer)
        _practitionerID = practitionerID
        labelClient.Text = practitionerName
        repoPractitionerLUE.DataSource = GetPractitioners()
        repoPractitionerLUE.ValueMember = "UserID"
        repoPractitionerLUE.DisplayMember = "UserFirstLastName"

        repoLocationLUE.DataSource = GetLocations()
        repoLocationLUE.ValueMember = "LocationID"
        repoLocationLUE.DisplayMember = "Location"
        ' The grid is filled here, before RowCount is read below, so Print is enabled only when at
        ' least one appointment was loaded.
        PopulateList()
        Me.colAppointmentDate.SortOrder = DevExpress.Data.ColumnSortOrder.Descending
        Me.btnPrint.Enabled = Me.gvAppointments.RowCount > 0
    End Sub
#Region "Future Apointments"
    Private Sub PopulateList()
       
        gcAppointments.DataSource = GetFutureAppointments(_practitionerID)

    End Sub
    Function GetFutureAppointments(practitionerID As Integer) As XPCollection(Of Appointments)
        ' A practitioner ID of zero or less means no practitioner filter. For example, passing 0
        ' lists every appointment after today.
        If practitionerID <= 0 Then
            ' Today's date is passed as a yyyy-MM-dd string to a strict greater-than comparison on
            ' AppointmentDate.
            Return New XPCollection(Of Appointments)(_session, CriteriaOperator.Parse("AppointmentDate > ?", Date.Today.ToString("yyyy-MM-dd")))
        Else
            Return New XPCollection(Of Appointments)(_session, CriteriaOperator.Parse("AppointmentDate > ? AND PractitionerID = ?", Date.Today.ToString("yyyy-MM-dd"), practitionerID))
        End If
        
    End Function
#End Region


    Function GetPractitioners() As XPCollection(Of Users)
        Return New XPCollection(Of Users)(_session)
    End Function
    Function GetLocations() As XPCollection(Of Data.Locations)
        Return New XPCollection(Of Data.Locations)(_session)
    End Function

    Private Sub sbOK_Click(sender As Object, e As EventArgs)

    End Sub
    Function IsAppointmentInvoiced(ByVal AppointmentGUID As Guid) As Boolean

        ' The GUID goes to the view as a string, while GetGLGUID below passes the Guid itself.
        Return vwAppointmentInvoiced.GetIsInvoiced(AppointmentGUID.ToString)

    End Function
    Function GetGLGUID(ByVal AppointmentGUID As Guid) As Guid

        Return vwAppointmentInvoiced.GetGLGUID(AppointmentGUID)
    End Function

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' The delete column is hidden so it is left out of the printout. It is shown again once
        ' the modal preview dialog closes.
        colDelete.Visible = False
        Dim ps = New DevExpress.XtraPrinting.PrintingSystem()
        Dim link1 = New PrintableComponentLink(ps)
        link1.Component = gcAppointments
        link1.PaperKind = System.Drawing.Printing.PaperKind.A4
        With link1.Margins
            .Left = 25
            .Right = 25
            .Top = 25
            .Bottom = 25
        End With

        ' The header handler is attached before CreateDocument, so the header is drawn while the
        ' document is built.
        AddHandler link1.CreateReportHeaderArea, AddressOf link1_CreateReportHeaderArea
        link1.CreateDocument()
        link1.ShowPreviewDialog()
        colDelete.Visible = True
    End Sub
    Private Sub link1_CreateReportHeaderArea(sender As Object, e As CreateAreaEventArgs)
        e.Graph.StringFormat = e.Graph.StringFormat.ChangeAlignment(System.Drawing.StringAlignment.Near)
        e.Graph.StringFormat = e.Graph.StringFormat.ChangeLineAlignment(System.Drawing.StringAlignment.Center)
        e.Graph.Font = New Font(Font.FontFamily, Font.Size, FontStyle.Bold)

        ' Three header lines: the title, the practitioner name shown on the form, and the practice
        ' name from the database options, with "Not Set" when that option is missing.
        Dim text As String = "Future Appointments" & System.Environment.NewLine
        text &= "Practitioner Name: " & labelClient.Text & System.Environment.NewLine
        text &= "Practice Name: " & Config.getDBOptionValue("PracticeName", "Not Set") & System.Environment.NewLine
        ' The header text is drawn in a fixed 350 by 50 box at the top-left of the header area.
        Dim rect As New Rectangle(0, 0, 350, 50)
        e.Graph.DrawString(text, System.Drawing.Color.Blue, rect, BorderSide.None)

    End Sub

    Private Sub gvAppointments_CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles gvAppointments.CustomRowCellEdit

        If e.Column.Name = "colInvoices" Then
            ' The invoices cell holds the appointment GUID. Rows that are not invoiced get the
            ' disabled editor instead of the normal one.
            If Not IsAppointmentInvoiced(New Guid(e.CellValue.ToString)) Then
                e.RepositoryItem = repoDisabledInvoicesBE
            End If
        End If
        If e.Column.Name = "colDelete" Then
            ' Delete is disabled when the appointment is not after the current moment or when it
            ' is already invoiced. For example, a row dated an hour ago gets the disabled editor,
            ' and so does any invoiced row.
            If Not IsFutureDate(Convert.ToDateTime(gvAppointments.GetRowCellValue(e.RowHandle, colAppointmentDate))) Or IsAppointmentInvoiced(New Guid(gvAppointments.GetRowCellValue(e.RowHandle, colAppointmentGUID).ToString)) Then
                e.RepositoryItem = repoDisabledInvoicesBE
            End If
        End If
    End Sub
    Private Function IsFutureDate(ByVal apptmentDate As Date) As Boolean
        ' The comparison is against Date.Now, time included, and it is strict: a time equal to now
        ' does not count as future.
        If apptmentDate > Date.Now Then Return True Else Return False
       
    End Function

    Private Sub HyperLinkEdit1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ToolTipController1_GetActiveObjectInfo(sender As Object, e As ToolTipControllerGetActiveObjectInfoEventArgs) Handles ToolTipController1.GetActiveObjectInfo
        ' This acts only when no tooltip has been supplied yet and the pointer is over this grid.
        If e.Info Is Nothing AndAlso e.SelectedControl Is gcAppointments Then
            Dim view As GridView = CType(gcAppointments.FocusedView, GridView)
            Dim pt As Point = e.ControlMousePosition
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(pt)
            ' Only cells of the cancelled column get a new tooltip built.
            If info.InRowCell AndAlso info.Column.Equals(colAppointmentCancelled) Then

                ' The reason is looked up once per row. Moving within the same row reuses the
                ' cached tooltip.
                If lastRowHandle <> info.RowHandle Then
                    lastRowHandle = info.RowHandle
                    Dim text As String = GetCancelledReason(info.RowHandle)
                    lastInfo = New ToolTipControlInfo(New GridToolTipInfo(view, New CellToolTipInfo(info.RowHandle, info.Column, "Text")), text)
                End If
            End If
            e.Info = lastInfo
        End If
    End Sub

    Private Function GetCancelledReason(ByVal rowHandle As Integer) As String
        Dim val As String = ""
        Dim crgGUID As Object = gvAppointments.GetRowCellValue(rowHandle, colCancellationReason)
        ' A null or empty cancellation-reason GUID leaves the result as an empty string.
        If Not IsNothing(crgGUID) Then

            If Not Guid.Empty.Equals(crgGUID) Then
                ' The reason is read through a short-lived UnitOfWork, which is disposed right
                ' after reading, instead of through the form's shared session.
                Dim uow As New UnitOfWork(XpoDefault.DataLayer)
                val = uow.GetObjectByKey(Of CancellationReason)(crgGUID).CancellationReason_
                uow.Dispose()
            End If
        End If
        Return val
    End Function

    Private Sub repoApptDateHLE_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles repoApptDateHLE.OpenLink

    End Sub
    Private Function GetSelectedItems() As List(Of Appointments)
        Dim selectedAppointments As List(Of Appointments) = New List(Of Appointments)
        ' This walks row handles 0 to RowCount - 1 and keeps each row whose IsSelected flag is
        ' set, so only rows the view currently exposes are gathered.
        For i As Integer = 0 To gvAppointments.RowCount - 1
            If TryCast(gvAppointments.GetRow(i), Appointments).IsSelected Then
                selectedAppointments.Add(TryCast(gvAppointments.GetRow(i), Appointments))
            End If
        Next
        Return selectedAppointments
    End Function
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles sbDeleteSelectedAppointments.Click
        'Are there any to delete??
        Dim selectedAppts As List(Of Appointments) = GetSelectedItems()
        ' With nothing flagged, the user is told so and nothing changes.
        If selectedAppts Is Nothing OrElse selectedAppts.Count <= 0 Then
            XtraMessageBox.Show("There are no items to delete.", "Cancelled", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        'ugh, yes, delete, do I really have to??
        Dim confirmResult As DialogResult = XtraMessageBox.Show(String.Format("You are about to delete   {0}   Appointment/s. Do you wish to proceed?", selectedAppts.Count), "Confirm Deletion", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        If confirmResult = DialogResult.Yes Then

            ' Each delete is only queued in the shared session. One CommitChanges then writes them
            ' all after the user confirms.
            For Each appt As Appointments In selectedAppts

                _session.Delete(appt)

            Next
            _session.CommitChanges()

            ' Ignore tells the caller the form closed after a deletion rather than through OK or
            ' Cancel.
            Me.DialogResult = vbIgnore
            Me.Close()
        End If

    End Sub

    Private Sub labelAppointments_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub sbCancel_Click(sender As Object, e As EventArgs) Handles sbCancel.Click

    End Sub
End Class
End Namespace
