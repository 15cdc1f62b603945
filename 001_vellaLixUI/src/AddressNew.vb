' Lets the user enter an address for a client, together with an AddressNewPresenter that is given
' the form, the address row and the unit of work. The interface setters put the address type and
' postcode collections into the form's binding sources, and the getters read them back from the
' presenter. On OK the three required editors are checked. Only when none has an error are the
' editor values copied onto the shared Address object and the dialog closed with OK. Cancel asks
' the presenter to reject changes.
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.MPPresenter
Namespace vellaLix.UI
Public Class AddressNew
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IAddressNew
    Private presenter As AddressNewPresenter
    Private _clientGUID As Guid
    ''' <summary>
    ''' Unit of work shared with the caller and the presenter. On OK the client is fetched through
    ''' it, so the client and address belong to the same session.
    ''' </summary>
    Private _uow As DevExpress.Xpo.UnitOfWork
    Private _address As Address
    Private _stateList As DevExpress.Xpo.XPCollection(Of StateRegion)

    Public Sub New(ByVal MyClientGUID As Guid, ByRef AddressRow As Data.Address, ByRef uow As DevExpress.Xpo.UnitOfWork)
        MyBase.New
        ' This call is required by the designer.
        InitializeComponent()
        ClientGUID = MyClientGUID
        _address = AddressRow
        _uow = uow
        ' The presenter is created last, after the fields are set, and gets the same address row
        ' and unit of work the caller passed in.
        presenter = New AddressNewPresenter(Me, AddressRow, _uow)
    End Sub

    Public Property ClientGUID As Guid Implements IAddressNew.ClientGUID
        Get
            Return _clientGUID
        End Get
        Set(Value As Guid)
            _clientGUID = Value
        End Set
    End Property
    Public Property uow As DevExpress.Xpo.UnitOfWork
        Get
            Return _uow
        End Get
        Set(value As DevExpress.Xpo.UnitOfWork)
            _uow = value
        End Set
    End Property

    Public Property AddressTypeList As XPCollection(Of AddressType) Implements IAddressNew.AddressTypeList
        Get
            ' Returns the presenter's collection, not the value last given to the setter.
            Return presenter.AddressTypes
        End Get
        Set(value As XPCollection(Of AddressType))
            ' Binding is suspended while the data source is swapped, so the lookup does not
            ' refresh partway through the change.
            AddressTypeBindingSource.SuspendBinding()
            AddressTypeBindingSource.DataSource = value
            AddressTypeBindingSource.ResumeBinding()
        End Set
    End Property

    Public Property PostcodeList As XPCollection(Of Postcode) Implements IAddressNew.PostcodeList
        Get
            Return presenter.Postcodes
        End Get
        Set(value As XPCollection(Of Postcode))
            PostcodeBindingSource.SuspendBinding()
            PostcodeBindingSource.DataSource = value
            PostcodeBindingSource.ResumeBinding()
        End Set
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Call ValidateFields()
        ' On any error the form stays open and the address is left untouched.
        If DxErrorProvider1.HasErrors Then

        Else
            Address.Client = _uow.GetObjectByKey(Of Data.Client)(ClientGUID)
            Address.AddressLine1 = CStr(AddressLine1TextEdit.EditValue)
            If AddressLine2TextEdit.EditValue IsNot Nothing Then
                Address.AddressLine2 = CStr(AddressLine2TextEdit.EditValue)
            End If
            ' The lookup's EditValue holds the Postcode object itself, as the cast in the postcode
            ' change handler shows.
            Address.Postcode = PostcodeIDLookUpEdit.EditValue
            Address.AddressType = AddressTypeIDLookUpEdit.EditValue
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        presenter.RejectChanges()
    End Sub

    Public Property Address As Data.Address Implements IAddressNew.Address
        Get
            ' Returns Nothing when the binding source has no current item, even if _address is
            ' set. Otherwise EndEdit commits pending bound edits before the object is handed out.
            If AddressBindingSource.Current Is Nothing Then
                Return Nothing
            Else
                AddressBindingSource.EndEdit()
                Return _address
            End If
        End Get
        Set(Value As Data.Address)
            ' Only the field is replaced; the binding source's data source is left as it is.
            AddressBindingSource.SuspendBinding()
            _address = Value
            AddressBindingSource.ResumeBinding()
        End Set
    End Property

    Private Sub AddressNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AddressLine1TextEdit.Select()
    End Sub
    Public Property StateList As XPCollection(Of StateRegion) Implements IAddressNew.StateList
        Set(ByVal value As XPCollection(Of StateRegion))
            _stateList = value
        End Set
        Get
            Return _stateList
        End Get
    End Property

    Private Sub PostcodeIDLookUpEdit_EditValueChanged(sender As Object, e As EventArgs) Handles PostcodeIDLookUpEdit.EditValueChanged
        Dim selectedPostcode As Postcode = DirectCast(PostcodeIDLookUpEdit.EditValue, Postcode)
        ' StateList must be assigned before a postcode is chosen, or the lookup below fails.
        Dim stateID As Integer = selectedPostcode.StateRegion.StateID
        Dim statereg As StateRegion = StateList.Lookup(stateID)
        lblState.Text = statereg.StateRegion
    End Sub

#Region "Validation"
    Private Sub Validate_EmptyStringRule(ByVal control As DevExpress.XtraEditors.BaseEdit)
        ' Text is trimmed, so a value of only spaces, such as "   ", counts as empty.
        If (control.Text Is Nothing) OrElse (control.Text.Trim().Length = 0) Then
            DxErrorProvider1.SetError(control, "This field can't be empty", DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
        Else
            ' Setting an empty message clears a previous error on the control.
            DxErrorProvider1.SetError(control, "")
        End If
    End Sub
    Private Sub Validate_EmptyRule(ByVal control As DevExpress.XtraEditors.BaseEdit)
        ' Or evaluates both tests; a null value and a database null are both rejected.
        If control.EditValue Is Nothing Or IsDBNull(control.EditValue) Then
            DxErrorProvider1.SetError(control, "This field can't be empty", DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
        Else
            DxErrorProvider1.SetError(control, "")
        End If
    End Sub
    Private Sub AddressLine1TextEdit_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles AddressLine1TextEdit.Validating
        ' These handlers never set e.Cancel, so focus can still leave a field that is flagged.
        Call Validate_EmptyStringRule(TryCast(sender, DevExpress.XtraEditors.BaseEdit))
    End Sub
    Private Sub AddressTypeIDLookUpEdit_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles AddressTypeIDLookUpEdit.Validating
        Call Validate_EmptyRule(TryCast(sender, DevExpress.XtraEditors.BaseEdit))
    End Sub
    Private Sub PostcodeIDLookUpEdit_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PostcodeIDLookUpEdit.Validating
        Call Validate_EmptyRule(TryCast(sender, DevExpress.XtraEditors.BaseEdit))
    End Sub
    ''' <summary>
    ''' Checks all three fields again, so OK catches fields the user never entered.
    ''' </summary>
    Private Sub ValidateFields()
        Call Validate_EmptyStringRule(AddressLine1TextEdit)
        Call Validate_EmptyRule(PostcodeIDLookUpEdit)
        Call Validate_EmptyRule(AddressTypeIDLookUpEdit)
    End Sub
#End Region
End Class
End Namespace
