' A dialog for linking the appointment shown in an AppointmentBookView to one of its unlinked
' quotes. The constructor loads the appointment, fetches the unlinked quotes as an XPO collection
' for matching and as a DataSet that feeds the grid, then ticks the first quote whose invoice
' items contain the appointment's item. Ticking a row clears every other tick, with
' _changingRowColor guarding against re-entry while cells are rewritten. Selected rows turn green
' when the quote matches the appointment item and pink when it doesn't. On link, the chosen quote
' is reloaded in a fresh UnitOfWork into Quote, and the dialog returns OK.
Namespace vellaLix.UI

Public Class AppointmentQuoteSelector

    Private _locationID As Integer
    Private _view As AppointmentBookView
    Private Const regKeyInvoiceLayout As String = "Software\symeLin\vellaLix\layouts\InvoiceLayout"
    Private _unLinkedQuotesList As DevExpress.Xpo.XPCollection(Of Data.GeneralLedger)
    Private _appointment As Data.Appointments = Nothing
    Private _appointmentList As DevExpress.Xpo.XPCollection(Of Data.Appointments)
    ''' <summary>
    ''' True in normal operation; MakeOneSelectedQuote sets it False while it rewrites Selected
    ''' cells, so CellValueChanging doesn't re-enter and RowStyle leaves colours untouched.
    ''' </summary>
    Private _changingRowColor As Boolean = True
    Private _quote As Data.GeneralLedger = Nothing
    ''' <summary>
    ''' Filled from the appointment's client in LoadAppointment and read by the caller after the
    ''' dialog closes.
    ''' </summary>
    Private _clientGUIDToBeCharged As Guid

    Public Sub New(ByRef view As AppointmentBookView)
        InitializeComponent()
        Icon = My.Resources.bpa
        _view = view
        ' _appointment must be set before LoadAppointment, which builds its collection from this
        ' field rather than from its parameter.
        _appointment = _view.Appointment
        LoadAppointment(_view.Appointment)
        _unLinkedQuotesList = _view.presenter.GetUnlinkedQuotes(_appointment)
        Dim quotesDataSet As DataSet = _view.presenter.GetUnlinkedQuotesDataSet(_appointment)
        If quotesDataSet.Tables.Count > 0 Then
            grdInvoices.DataSource = quotesDataSet
            grdInvoices.DataMember = quotesDataSet.Tables.Item(0).TableName

            ' Expanding master rows first shows each quote's detail rows before the auto-selection
            ' pass.
            For i As Integer = 0 To gvQuotes.RowCount - 1
                gvQuotes.ExpandMasterRow(i)
            Next

            For i As Integer = 0 To gvQuotes.RowCount - 1
                Dim GLGUID As Guid = gvQuotes.GetRowCellValue(i, "GLGUID")
                If IsItemExists(GLGUID) Then
                    gvQuotes.SetRowCellValue(i, "Selected", True)
                    ' Stops after the first match, so at most one row starts ticked.
                    Return
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' True only when the GUID is among the unlinked quotes loaded at construction, the appointment
    ''' has an item, and one of that quote's invoice items carries the same ItemGUID.
    ''' </summary>
    Private Function IsItemExists(ByVal GLGUID As Guid) As Boolean
        Dim found As Boolean = False
        Dim appQuote As Data.GeneralLedger = _unLinkedQuotesList.FirstOrDefault(Function(gl) gl.GLGUID = GLGUID)
        If appQuote IsNot Nothing Then
            If _appointment.AppointmentItemGUID IsNot Nothing AndAlso appQuote _
               .InvoicesItems _
               .FirstOrDefault(Function(i) i.ItemGUID = _appointment.AppointmentItemGUID.ItemGUID) IsNot Nothing Then
                found = True
            End If
        End If
        Return found
    End Function

    Public Property Quote() As Data.GeneralLedger
        Get
            Return _quote
        End Get
        Set(value As Data.GeneralLedger)
            _quote = value
        End Set
    End Property

    Public Property ClientGUIDToBeCharged() As Guid
        Get
            Return _clientGUIDToBeCharged
        End Get
        Set(value As Guid)
            _clientGUIDToBeCharged = value
        End Set
    End Property

    Public ReadOnly Property CurrentUser As Data.Users
        Get
            Return My.MyApplication.CurrentUser
        End Get
    End Property

    Public Sub LoadAppointment(appointment As Data.Appointments)
        ClientGUIDToBeCharged = appointment.Client.ClientGUID

        ' The criteria match the appointment's own GUID, so the binding source holds just this one
        ' appointment.
        _appointmentList = New DevExpress.Xpo.XPCollection(Of Data.Appointments)(_appointment.Session,
                                                                                    Data.Appointments.Fields.
                                                                                        AppointmentGUID =
                                                                                    _appointment.AppointmentGUID)
        AppointmentBindingSource.DataSource = _appointmentList
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub InvoiceView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'load previous pagesizes
        LayoutControl1.RestoreLayoutFromRegistry(regKeyInvoiceLayout)
    End Sub

    Private Sub LayoutControl1_HideCustomization(sender As Object, e As EventArgs) _
        Handles LayoutControl1.HideCustomization
        'save layout on closing
        LayoutControl1.SaveLayoutToRegistry(regKeyInvoiceLayout)
    End Sub

    ''' <summary>
    ''' Drops the saved registry layout when the layout version changes, so an outdated layout isn't
    ''' restored on the next load.
    ''' </summary>
    Private Sub LayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) _
        Handles LayoutControl1.LayoutUpgrade
        'remove previous pageSizes
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree(regKeyInvoiceLayout)
    End Sub

    Private Sub btnLinkToQuote_Click(sender As Object, e As EventArgs) Handles btnLinkToQuote.Click
        Dim rowHandle As Integer = -1

        ' Keeps the last ticked row; because ticks are mutually exclusive, that is normally the
        ' only one.
        For r As Integer = 0 To gvQuotes.RowCount - 1
            If CBool(gvQuotes.GetRowCellValue(r, "Selected")) Then
                rowHandle = r
            End If
        Next

        If rowHandle < 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Select at least one Quote to Link.", "Select Quote",
                                                       MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Dim GLGUID As Guid = gvQuotes.GetRowCellValue(rowHandle, "GLGUID")
        ' The quote is loaded in its own UnitOfWork on the default data layer, not in the
        ' appointment's session.
        Dim UOW As New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer)
        ' Filters by both the appointment's client and the chosen GLGUID; if nothing matches,
        ' _quote keeps its previous value.
        Dim glList As New DevExpress.Xpo.XPCollection(Of vellaLix.Data.GeneralLedger)(UOW,
                                                                               Data.GeneralLedger.Fields.Client.
                                                                                   ClientGUID = _appointment.Client.
                                                                                   ClientGUID And
                                                                               Data.GeneralLedger.Fields.GLGUID =
                                                                               GLGUID)
        For Each gl As Data.GeneralLedger In
                glList
            _quote = gl
        Next
        ' OrElse short-circuits, so the prompt appears only for an unmatched quote; No or Cancel
        ' leaves the dialog open.
        If IsItemExists(GLGUID) OrElse DevExpress.XtraEditors.XtraMessageBox.Show(
           "Appointment is not matched with the Quote Items, Do you want to continue?", "Appointment Not Matched",
           MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then
            DialogResult = DialogResult.OK
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs during CellValueChanging, before the edit is committed, so the cell still holds the old
    ''' value. For example, if the row reads False, it is set True and every other ticked row is
    ''' cleared.
    ''' </summary>
    Private Sub MakeOneSelectedQuote(rowHandle As Integer)
        _changingRowColor = False

        Dim selectedNow As Boolean = CBool(gvQuotes.GetRowCellValue(rowHandle, "Selected"))
        For r As Integer = 0 To gvQuotes.RowCount - 1
            If (r <> rowHandle) AndAlso CBool(gvQuotes.GetRowCellValue(r, "Selected")) Then
                gvQuotes.SetRowCellValue(r, "Selected", False)
            ElseIf (r = rowHandle) Then
                gvQuotes.SetRowCellValue(r, "Selected", Not selectedNow)
            End If
        Next
        _changingRowColor = True

        ' Forces a repaint so RowStyle recolours all rows now that the flag is back on.
        gvQuotes.LayoutChanged()
    End Sub

    ''' <summary>
    ''' Rows are coloured only while the flag is True; unticked rows are reset to white.
    ''' </summary>
    Private Sub gvQuotes_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles _
        gvQuotes.RowStyle
        If _changingRowColor Then
            If CBool(gvQuotes.GetRowCellValue(e.RowHandle, "Selected")) Then
                Dim GLGUID As Guid = gvQuotes.GetRowCellValue(e.RowHandle, "GLGUID")
                If IsItemExists(GLGUID) Then
                    e.Appearance.BackColor = Color.LightGreen
                Else
                    e.Appearance.BackColor = Color.Pink
                End If
            Else
                e.Appearance.BackColor = Color.White
            End If
        End If
    End Sub

    Private Sub gvQuotes_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) _
        Handles gvQuotes.CellValueChanging
        ' Only edits to the checkbox column trigger the exclusivity logic, and only when the
        ' change came from the user rather than from MakeOneSelectedQuote.
        If e.Column.Name = "colSelected" AndAlso _changingRowColor Then
            MakeOneSelectedQuote(e.RowHandle)
        End If
    End Sub

End Class
End Namespace
