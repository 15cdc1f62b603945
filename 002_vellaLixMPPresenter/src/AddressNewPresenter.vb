Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' Adds or edits one address of a client in the caller's unit of work. The view's lookups come
''' from the same unit of work, so the chosen type and postcode can be set on the address.
''' </summary>
Public Class AddressNewPresenter

    Private _view As IAddressNew
    Private _uow As UnitOfWork
    Private _address As Address
    Private _isNew As Boolean
    Private _addressTypes As XPCollection(Of AddressType)
    Private _postcodes As XPCollection(Of Postcode)

    ''' <summary>
    ''' An address of Nothing means a new address, made here in the unit of work.
    ''' </summary>
    Public Sub New(ByVal view As IAddressNew, ByVal address As Address, ByVal uow As UnitOfWork)
        _view = view
        _uow = uow
        _isNew = address Is Nothing
        _address = If(address, New Address(_uow))
        _addressTypes = SortedList(Of AddressType)(_uow, "AddressType_")
        _postcodes = SortedList(Of Postcode)(_uow, "Suburb")
        _view.AddressTypeList = _addressTypes
        _view.PostcodeList = _postcodes
        _view.StateList = SortedList(Of StateRegion)(_uow, "StateRegion")
        _view.Address = _address
    End Sub

    Public ReadOnly Property AddressTypes() As XPCollection(Of AddressType)
        Get
            Return _addressTypes
        End Get
    End Property

    Public ReadOnly Property Postcodes() As XPCollection(Of Postcode)
        Get
            Return _postcodes
        End Get
    End Property

    ''' <summary>
    ''' Cancels the edit: a new address is removed again, an existing one gets back its stored
    ''' values.
    ''' </summary>
    Public Sub RejectChanges()
        If _isNew Then
            _address.Delete()
        Else
            _address.Reload()
        End If
    End Sub

End Class
