' A dialog for picking one uninvoiced appointment and attaching it to the quote held by an
' InvoiceView, optionally converting that quote into an invoice. The constructor takes the quote
' and appointment data from the view and loads the quote through the view's presenter. It then
' pre-ticks a grid row whose charge item already sits on the quote without an appointment. Ticking
' a row clears every other tick, and row colours show whether the ticked row's item matches the
' quote. Both action buttons run LinkAndConvert, and the layout is kept under a current-user
' registry key.
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout.Utils

Imports vellaLix.Common
Imports MPPresenter
Imports vellaLix.Data
Imports DevExpress.Xpo

Namespace vellaLix.UI
Public Class QuoteAppointmentSelector


  ''' <summary>
  ''' One key shared by three handlers: it is restored on load, saved when customization closes and
  ''' deleted on a layout upgrade.
  ''' </summary>
  Private Const regKeyInvoiceLayout As String = "Software\symeLin\vellaLix\layouts\InvoiceLayout"
  Friend InvoiceIsNew As Boolean = False

  Private _quote As vellaLix.Data.GeneralLedger = Nothing
  Private _invoiceID As Integer
  Private _view As InvoiceView
  ''' <summary>
  ''' Re-entrancy guard: while False, row colouring and the selection handler are skipped, so the
  ''' SetRowCellValue calls in MakeOneSelectedAppointment do not trigger MakeOneSelectedAppointment
  ''' again.
  ''' </summary>
  Private _changingRowColor As Boolean = True
  Private _clientGUIDToBeCharged As Guid
  Private _invoiceItem As InvoicesItems
  Private _locationID As Integer
  Private _appointmentList As XPCollection(Of Appointments)
  Private _uninvoicedAppointmentList As ICollection(Of AppointmentsNotInvoiced)

  Public Sub New(ByRef view As InvoiceView)
    InitializeComponent()
    Me.Icon = My.Resources.bpa

    _view = view
    ' Must run before LoadQuote, which reads _quote.Client and _quote.GLID and would fail if
    ' _quote were still Nothing.
    Quote = _view.Invoice

    LoadQuote(_quote.GLGUID)
    _appointmentList = _view.AppointmentList
    ' Assigning through the property binds the grid, so the row loop below has rows to scan.
    UnInvoicedAppointmentList = _view.presenter.GetUninvoicedAppointments


    ' Stops at the first match, so at most one row starts ticked, in line with the
    ' single-selection rule.
    For i As Integer = 0 To gvAppointmentDetails.RowCount - 1
      Dim itemGuid As Guid = CType(gvAppointmentDetails.GetRowCellValue(i, "ItemGUID"), Guid)
      If IsItemExists(itemGuid) Then
        gvAppointmentDetails.SetRowCellValue(i, "Selected", True)
        Exit For
      End If
    Next
  End Sub

  ''' <summary>
  ''' True when the quote has an item with this GUID that is not yet tied to an appointment. For
  ''' example, if item A has an appointment and item B has none, B's GUID gives True and A's gives
  ''' False.
  ''' </summary>
  Private Function IsItemExists(ByVal itemGuid As Guid) As Boolean
    Dim itemExists As Boolean
    Dim lItem = From o As vellaLix.Data.InvoicesItems In _quote.InvoicesItems
                Where o.ItemGUID = itemGuid AndAlso o.Appointment Is Nothing

    If lItem.FirstOrDefault IsNot Nothing Then
      itemExists = True
    Else
      itemExists = False
    End If
    Return itemExists
  End Function

  Property ClientGUIDToBeCharged As Guid
    Get
      Return _clientGUIDToBeCharged
    End Get
    Set(value As Guid)
      _clientGUIDToBeCharged = value
    End Set
  End Property

  Public Property Quote As vellaLix.Data.GeneralLedger
    Get
      Return _quote
    End Get
    Set(ByVal value As vellaLix.Data.GeneralLedger)
      _quote = value
      If Not IsNothing(_quote) Then
        InvoicesItemsBindingSource.DataSource = _quote.InvoicesItems
        ' An empty item list also clears the binding source, so the items grid shows nothing
        ' instead of an empty collection.
        If _quote.InvoicesItems.Count > 0 Then
          InvoiceItem = _quote.InvoicesItems(0)
        Else
          InvoicesItemsBindingSource.DataSource = Nothing
          InvoiceItem = Nothing
        End If
      End If
    End Set
  End Property

  Public Property InvoiceItem As InvoicesItems
    Get
      Return _invoiceItem
    End Get
    Set(ByVal value As InvoicesItems)
      _invoiceItem = value
    End Set
  End Property

  Public Sub LoadQuote(ByVal QuoteGUID As Guid)
    ' Requires _quote to be set and to have a Client.
    ClientGUIDToBeCharged = _quote.Client.ClientGUID

    _view.presenter.Load(QuoteGUID)

    ' Runs after the presenter has loaded, so the columns are fitted to the loaded data.
    gvInvoiceItems.BestFitColumns()

    InvoiceIDTextEdit.Text = _quote.GLID.ToString

  End Sub
  Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
    DialogResult = DialogResult.Cancel
    Close()
  End Sub

  Public Property AppointmentList As XPCollection(Of Appointments)
    Set(value As XPCollection(Of Appointments))
      _appointmentList = value
      ddAppointmentDate.DataSource = value
      ddAppointmentDate.ValueMember = Appointments.Fields.AppointmentGUID.PropertyName
      ddAppointmentDate.DisplayMember = Appointments.Fields.AppointmentDate.PropertyName
    End Set
    Get
      Return _appointmentList
    End Get
  End Property

  Public Property UnInvoicedAppointmentList As ICollection(Of AppointmentsNotInvoiced)
    Get
      Return _uninvoicedAppointmentList
    End Get
    Set(value As ICollection(Of AppointmentsNotInvoiced))
      _uninvoicedAppointmentList = value
      grdAppointmentDetails.DataSource = value
      grdAppointmentDetails.DataMember = ""
    End Set
  End Property

  Private Sub InvoiceView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    LayoutControl1.RestoreLayoutFromRegistry(regKeyInvoiceLayout)
  End Sub

  Private Sub LayoutControl1_HideCustomization(sender As Object, e As EventArgs) Handles LayoutControl1.HideCustomization
    LayoutControl1.SaveLayoutToRegistry(regKeyInvoiceLayout)
  End Sub

  Private Sub LayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles LayoutControl1.LayoutUpgrade
    My.Computer.Registry.CurrentUser.DeleteSubKeyTree(regKeyInvoiceLayout)
  End Sub

  Private Sub btnLinkToBooking_Click(sender As Object, e As EventArgs) Handles btnLinkToBooking.Click
    LinkAndConvert(False)
  End Sub

  Private Sub btnConvertToInvoice_Click(sender As Object, e As EventArgs) Handles btnConvertToInvoice.Click
    LinkAndConvert(True)
  End Sub

  ''' <summary>
  ''' Link or add the charge item first, then convert if asked, then close with OK.
  ''' </summary>
  Private Sub LinkAndConvert(ByVal convertToInvoice As Boolean)
    Dim rowHandle As Integer = -1
    ' Keeps the last ticked row; the single-selection rule means there is normally only one.
    For i As Integer = 0 To gvAppointmentDetails.RowCount - 1
      If CType(gvAppointmentDetails.GetRowCellValue(i, "Selected"), Boolean) Then
        rowHandle = i
      End If
    Next

    If rowHandle < 0 Then
      XtraMessageBox.Show("Select at least one Appointment.", "Select Appointment", MessageBoxButtons.OK, MessageBoxIcon.Information)
      Exit Sub
    End If

    Dim ChargeItemGuid As Guid = CType(gvAppointmentDetails.GetRowCellValue(rowHandle, "ItemGUID"), Guid)
    _view.presenter.AppointmentGUID = CType(gvAppointmentDetails.GetRowCellValue(rowHandle, "AppointmentGUID"), Guid)

    Dim itemExists As Boolean
    ' An appointment with no charge item counts as a match, so it is linked directly without the
    ' mismatch prompt.
    If ChargeItemGuid = Guid.Empty Then
      itemExists = True
    Else
      itemExists = IsItemExists(ChargeItemGuid)
    End If

    'If Charge item already exists in invoices item than simply link appointment to invoice
    If itemExists Then
      _view.presenter.LinkToAppointment(_view.presenter.AppointmentGUID)

    Else
      ' Only Yes continues; No and Cancel both leave the dialog open and unchanged.
      If XtraMessageBox.Show("Quote items are not matched with Appointment item, Do you want to continue?", "Appointment Not Matched", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> System.Windows.Forms.DialogResult.Yes Then
        Exit Sub
      End If

      Dim lItem = From o As vellaLix.Data.Items In _view.presenter.ItemList
                  Where o.ItemGUID = ChargeItemGuid
      'Checking if charge item in available in Items table
      If lItem.FirstOrDefault IsNot Nothing Then
        _view.presenter.AddInvoiceItem(_view.presenter.AppointmentGUID, ChargeItemGuid, -1D)
      End If
    End If
    ' Conversion comes after linking, so the invoice already carries the appointment link or the
    ' added item.
    If convertToInvoice Then
      _view.presenter.ConvertToInvoice()
    End If


    DialogResult = DialogResult.OK
    InvoiceIsNew = False
    Close()
  End Sub

  Private Sub gvAppointmentDetails_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvAppointmentDetails.RowStyle
    ' Green means the ticked row's item matches an unlinked quote item, pink means it does not,
    ' and white marks unticked rows.
    If _changingRowColor Then
      If CType(gvAppointmentDetails.GetRowCellValue(e.RowHandle, "Selected"), Boolean) Then
        Dim itemGuid As Guid = CType(gvAppointmentDetails.GetRowCellValue(e.RowHandle, "ItemGUID"), Guid)
        If IsItemExists(itemGuid) Then
          e.Appearance.BackColor = Color.LightGreen
        Else
          e.Appearance.BackColor = Color.Pink
        End If


      Else
        e.Appearance.BackColor = Color.White
      End If
    End If
  End Sub

  ''' <summary>
  ''' Toggles the given row and unticks all others. For example, if row 0 is ticked and row 2 is
  ''' clicked, row 0 becomes False and row 2 becomes True.
  ''' </summary>
  Private Sub MakeOneSelectedAppointment(ByVal rowHandle As Integer)
    _changingRowColor = False
    Dim selected As Boolean
    ' Read before the loop, because this is the value before the edit; the new state is its
    ' negation.
    selected = CType(gvAppointmentDetails.GetRowCellValue(rowHandle, "Selected"), Boolean)

    For i As Integer = 0 To gvAppointmentDetails.RowCount - 1
      If i <> rowHandle AndAlso CType(gvAppointmentDetails.GetRowCellValue(i, "Selected"), Boolean) Then
        gvAppointmentDetails.SetRowCellValue(i, "Selected", False)
      ElseIf i = rowHandle Then
        gvAppointmentDetails.SetRowCellValue(i, "Selected", Not selected)
      End If
    Next
    _changingRowColor = True
    ' Row styling was skipped during the loop, so the view is redrawn to refresh the colours.
    gvAppointmentDetails.LayoutChanged()
  End Sub

  Private Sub gvAppointmentDetails_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvAppointmentDetails.CellValueChanging
    ' The flag check ignores the changes made by MakeOneSelectedAppointment itself.
    If e.Column.Name = "colSelected" AndAlso _changingRowColor Then
      MakeOneSelectedAppointment(e.RowHandle)
    End If
  End Sub
  
End Class
End Namespace
