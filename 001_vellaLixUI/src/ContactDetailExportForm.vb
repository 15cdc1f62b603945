' Lets the user pick which contact details to export (email with a radio-group option, chosen
' phone types, chosen address types), passes those choices to a presenter, and opens the results
' in a separate grid form. The form implements the presenter's view interface. The phone and
' address type setters load the check lists, and setting ContactDetailList with rows opens the
' result grid and closes this form. Checkbox handlers keep each list's enabled state and item
' checks in line with its category checkbox. A warning flyout is created hidden during
' construction and is shown only through ShowFlyout.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
Public Class ContactDetailExportForm
    Inherits DevExpress.XtraEditors.XtraForm
    Implements vellaLix.MPPresenter.IContactDetailExport

    Private _fp As ReportFlyoutWarning
    Private presenter As MPPresenter.ContactDetailExport
    Private _contactDetailList As DataTable
    Private _gview As GridView

    Public Sub New(ByVal view As GridView)
        InitializeComponent()
        ' The flyout and grid view are set up before the presenter is created, so both already
        ' exist when the presenter receives this form.
        InitialiseFlyout()
        gView = view
        Icon = My.Resources.bpa
        presenter = New MPPresenter.ContactDetailExport(Me)
    End Sub


    Private Sub chkPhone_CheckedChanged(sender As Object, e As EventArgs) Handles chkPhone.CheckedChanged
        RemoveHandler chkPrimaryPhoneOnly.CheckedChanged, AddressOf chkPrimaryPhoneOnly_CheckedChanged
        lstPhone.Enabled = chkPhone.Checked
        chkPrimaryPhoneOnly.Enabled = chkPhone.Checked
        ResetPhoneList()
        AddHandler chkPrimaryPhoneOnly.CheckedChanged, AddressOf chkPrimaryPhoneOnly_CheckedChanged
    End Sub

    Private Sub chkAddress_CheckedChanged(sender As Object, e As EventArgs) Handles chkAddress.CheckedChanged
        lstAddress.Enabled = chkAddress.Checked
        ResetAddressList()
    End Sub

    Private Sub chkEmail_CheckedChanged(sender As Object, e As EventArgs) Handles chkEmail.CheckedChanged
        rgrpEmail.Enabled = chkEmail.Checked
    End Sub

    Public Property ContactDetailList As DataTable Implements MPPresenter.IContactDetailExport.ContactDetailList
        Get
            Return _contactDetailList
        End Get
        Set(ByVal value As DataTable)
            _contactDetailList = value
            ' A null or empty result leaves this form open and shows no grid.
            If _contactDetailList IsNot Nothing AndAlso _contactDetailList.Rows.Count > 0 Then
                Dim gList As New ContactDetailsExportGrid(_contactDetailList)
                With gList
                    .MdiParent = My.Forms.MainForm
                    .Tag = "REPORT"
                    .Show()
                End With
                ' The grid is shown before this form closes, so the results stay on screen as a
                ' separate MDI child.
                Close()
            End If
        End Set
    End Property

    Public Property AddressTypeList As DevExpress.Xpo.XPCollection(Of AddressType) Implements MPPresenter.IContactDetailExport.AddressTypeList
        Get
            Return lstAddress.DataSource
        End Get
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of AddressType))
            ' Each type is added unchecked, with its GUID as the value and its name as the text.
            ' Setting the property again appends another copy of every entry.
            For Each addressType As AddressType In value
                lstAddress.Items.Add(addressType.AddressTypeGUID, addressType.AddressType_, CheckState.Unchecked, True)
            Next
        End Set

    End Property

    Public Property PhoneTypeList As XPCollection(Of PhoneType) Implements MPPresenter.IContactDetailExport.PhoneTypeList
        Get
            Return lstPhone.DataSource
        End Get
        Set(ByVal value As XPCollection(Of PhoneType))
            For Each phoneType As PhoneType In value
                lstPhone.Items.Add(phoneType.PhoneTypeGUID, phoneType.PhoneType_, CheckState.Unchecked, True)
            Next
        End Set
    End Property

    Public Property gView As DevExpress.XtraGrid.Views.Grid.GridView Implements MPPresenter.IContactDetailExport.gView
        Get
            Return _gview
        End Get
        Set(ByVal value As DevExpress.XtraGrid.Views.Grid.GridView)
            _gview = value
        End Set
    End Property

    ''' <summary>
    ''' Checking primary-only unchecks every phone type and locks the list. Unchecking it re-checks
    ''' all types and unlocks the list, provided chkPhone is checked.
    ''' </summary>
    Private Sub chkPrimaryPhoneOnly_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrimaryPhoneOnly.CheckedChanged
        ResetPhoneList()
        lstPhone.Enabled = Not chkPrimaryPhoneOnly.Checked
    End Sub

    ''' <summary>
    ''' Example: with Phone checked and primary-only clear, all phone types become checked. Checking
    ''' primary-only unchecks them all. If Phone is unchecked, every item is cleared.
    ''' </summary>
    Private Sub ResetPhoneList()
        Select Case chkPhone.Checked
            Case True
                For Each item As CheckedListBoxItem In lstPhone.Items
                    Select Case chkPrimaryPhoneOnly.CheckState
                        Case CheckState.Unchecked
                            item.CheckState = CheckState.Checked
                        Case CheckState.Checked
                            item.CheckState = CheckState.Unchecked
                        Case CheckState.Indeterminate
                            item.CheckState = CheckState.Unchecked
                    End Select
                Next
            Case False
                For Each item As CheckedListBoxItem In lstPhone.Items
                    item.CheckState = CheckState.Unchecked
                    ' This runs inside the loop, so primary-only is cleared only when the list has
                    ' at least one item.
                    chkPrimaryPhoneOnly.Checked = False
                Next
        End Select

    End Sub

    ''' <summary>
    ''' Every address item mirrors chkAddress: all checked when it is checked, and all unchecked
    ''' otherwise.
    ''' </summary>
    Private Sub ResetAddressList()
        For Each item As CheckedListBoxItem In lstAddress.Items
            Select Case chkAddress.CheckState
                Case CheckState.Unchecked
                    item.CheckState = CheckState.Unchecked
                Case CheckState.Checked
                    item.CheckState = CheckState.Checked
                Case CheckState.Indeterminate
                    item.CheckState = CheckState.Unchecked
            End Select
        Next
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' At least one of the three categories must be selected, otherwise nothing is sent to the
        ' presenter.
        If chkAddress.Checked = False And chkEmail.Checked = False And chkPhone.Checked = False Then
            XtraMessageBox.Show("Please select Email, Phone or Addresses to export before clicking OK", "Nothing Selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Try
            ' The wait dialog opens before any work starts. The Finally block hides it whether
            ' processing succeeds or throws.
            My.Forms.MainForm.ShowNewWaitDialog("Generating report...")
            Dim addresstypes As List(Of String) = GetTypeList(lstAddress)
            Dim phonetypes As List(Of String) = GetTypeList(lstPhone)
            ' The email choice is the radio group's EditValue converted with CStr. A type list is
            ' Nothing when no types in it are checked.
            presenter.ProcessContactDetails(chkEmail.Checked, CStr(rgrpEmail.EditValue), chkAddress.Checked, addresstypes, chkPhone.Checked, chkPrimaryPhoneOnly.Checked, phonetypes)

        Catch ex As Exception
            XtraMessageBox.Show(String.Format("Error retrieving Contact data.{0}{1}", vbNewLine, ex.Message), "Export Data Error", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        Finally
            My.Forms.MainForm.HideNewWaitDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Returns Nothing rather than an empty list when nothing is checked. Each checked entry's
    ''' string form is wrapped in single quotes, so an entry that formats as Home becomes 'Home'.
    ''' </summary>
    Private Function GetTypeList(ByVal listbox As CheckedListBoxControl) As List(Of String)
        If listbox.CheckedItems.Count = 0 Then Return Nothing
        Dim finalList As New List(Of String)
        For i As Integer = 0 To listbox.CheckedItems.Count - 1
            finalList.Add(String.Format("'{0}'", listbox.CheckedItems(i)))
        Next
        Return finalList
    End Function

    Public ReadOnly Property UserID As Integer Implements MPPresenter.IContactDetailExport.UserID
        Get
            ' The ID comes from the application's current user at the moment it is read.
            Return My.MyApplication.CurrentUser.UserID
        End Get
    End Property

    Public Sub ShowFlyout()
        _fp.FlyoutPanel1.ShowPopup()
    End Sub

    ''' <summary>
    ''' The flyout is attached to LayoutControl1, added to the form's controls, and then hidden
    ''' immediately. It appears only when ShowFlyout is called.
    ''' </summary>
    Public Sub InitialiseFlyout()
        _fp = New ReportFlyoutWarning()
        _fp.FlyoutPanel1.OwnerControl = LayoutControl1
        Me.Controls.Add(_fp)
        _fp.FlyoutPanel1.HidePopup(True)
    End Sub

End Class
End Namespace
