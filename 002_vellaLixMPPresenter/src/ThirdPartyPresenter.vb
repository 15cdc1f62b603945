Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' The third-party billers maintenance grid: clients of the third-party entry type.
''' </summary>
Public Class ThirdPartyPresenter

    Private _view As IThirdParty

    Private _uOW As UnitOfWork 'The grid is bound to the list, so the presenter keeps the unit of work the list lives in.
    Public Sub New(ByVal view As IThirdParty)
        _view = view
        Init()
    End Sub

    Public ReadOnly Property uOW() As UnitOfWork
        Get
            Return _uOW
        End Get
    End Property

    Private _ThirdPartyList As XPCollection(Of Client)
    Public ReadOnly Property ThirdPartyList() As XPCollection(Of Client)
        Get
            Return _ThirdPartyList
        End Get
    End Property

    Private Sub Init()
        _uOW = New UnitOfWork(XpoDefault.DataLayer)
        _ThirdPartyList = SortedList(Of Client)(_uOW, "LastName", New BinaryOperator("ClientEntryTypeID", CInt(CEntryType.ThirdParty)))
        _view.ThirdPartyList = _ThirdPartyList
    End Sub

    ''' <summary>
    ''' Saves every change made through the list.
    ''' </summary>
    Public Sub Update()
        _uOW.CommitChanges()
    End Sub

End Class
