' Collects the client, invoice-type and item data needed to add an item to an invoice, then shows
' the AddInvoiceItem dialog over itself. The constructor does all the work in a fixed order: it
' stores the caller's values, loads the account list into CategoryList, and only then opens the
' dialog. The dialog receives this object, so its properties are the state the two share. Because
' ShowDialog blocks, New does not return until the dialog closes.
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.Support.Utilities
Imports vellaLix.Support
Imports vellaLix.MPPresenter.ApplicationEnums


Namespace vellaLix.UI
Public Class InvoiceItemAddition
    Private _amount As String
    Private _clientGUIDToBeCharged As Guid
    Private _clientEntryTypeID As ClientType
    Private _invoiceTypeID As TransactionType
    Private _itemGUID As Guid
    Private _appointmentGUID As Guid
    Private _itemList As XPCollection(Of Items)
    Private _categoryList As XPCollection(Of Account)
    Private _referencedClientGUID As Guid
    Private _description As String

    ''' <summary>
    ''' The ByRef parameters are only read here and never assigned, so the caller's variables keep
    ''' their values. When no invoice type is passed, it defaults to TransactionType.TaxInvoice.
    ''' </summary>
    Sub New(ByRef lItemList As XPCollection(Of Items), ByRef lClientGuid As Guid, ByVal lReferenceToClientGUID As Guid, ByVal lClientEntryTypeID As ClientType, Optional lInvoiceType As TransactionType = TransactionType.TaxInvoice)
        ' Initializes details required to add an item code on the Invoice UI.

        ItemList = lItemList
        ' Guid.Empty stands for "no item chosen" until ItemGUID is set.
        _itemGUID = System.Guid.Empty
        ClientGUIDToBeCharged = lClientGuid
        ReferencedClientGUID = lReferenceToClientGUID
        ClientEntryTypeID = lClientEntryTypeID
        InvoiceTypeID = lInvoiceType

        ' This runs before the dialog is built, so CategoryList is already filled when
        ' AddInvoiceItem receives this object.
        GetAccountList()

        ' The dialog is modal, and Using disposes it once ShowDialog returns.
        Using UI As New AddInvoiceItem(Me)
            UI.ShowDialog()
        End Using

    End Sub


    ''' <summary>
    ''' Builds an Account collection over a new UOWBPA unit on XPO's default data layer and keeps a
    ''' reference to it in CategoryList.
    ''' </summary>
    Private Sub GetAccountList()
        Using lCategoryList As New XPCollection(Of Account)(New UOWBPA(XpoDefault.DataLayer))

            CategoryList = lCategoryList

        End Using
    End Sub

    Public Property ClientGUIDToBeCharged As Guid
        Get
            Return _clientGUIDToBeCharged
        End Get


        Set(value As Guid)
            _clientGUIDToBeCharged = value
        End Set
    End Property

    Public Property ClientEntryTypeID As MPPresenter.ApplicationEnums.ClientType
        Get
            Return _clientEntryTypeID
        End Get


        Set(value As MPPresenter.ApplicationEnums.ClientType)
            _clientEntryTypeID = value
        End Set
    End Property

    Public Property InvoiceTypeID As TransactionType
        Get
            Return _invoiceTypeID
        End Get


        Set(value As TransactionType)
            _invoiceTypeID = value
        End Set
    End Property

    Public Property ItemGUID As Guid
        Get
            Return _itemGUID
        End Get


        Set(value As Guid)
            _itemGUID = value
        End Set
    End Property

    Public Property AppointmentGUID As Guid
        Get
            Return _appointmentGUID
        End Get


        Set(value As Guid)
            _appointmentGUID = value
        End Set
    End Property

    Public Property ItemList As XPCollection(Of Items)
        Get
            Return _itemList
        End Get


        Set(value As XPCollection(Of Items))
            _itemList = value
        End Set
    End Property

    Public Property CategoryList As XPCollection(Of Account)
        Get
            Return _categoryList
        End Get
        Set(value As XPCollection(Of Account))
            _categoryList = value
        End Set
    End Property

    Public Property ReferencedClientGUID As Guid
        Get
            Return _referencedClientGUID
        End Get
        Set(value As Guid)
            _referencedClientGUID = value
        End Set
    End Property

    Public Property Description As String
        Get
            Return _description
        End Get
        Set(value As String)
            _description = value
        End Set
    End Property

    ''' <summary>
    ''' Amount is held as text exactly as set, with no parsing or validation in this class.
    ''' </summary>
    Public Property Amount As String
        Get
            Return _amount
        End Get
        Set(value As String)
            _amount = value
        End Set
    End Property
End Class
End Namespace
