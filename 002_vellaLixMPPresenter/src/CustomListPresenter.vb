Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface ICustomList
    Property CustomListList() As XPCollection(Of CustomList)
End Interface

''' <summary>
''' The custom lists maintenance grid (the lists whose items and fields are kept in the
''' CustomListItem and CustomListField grids).
''' </summary>
Public Class CustomListPresenter
    Inherits MaintenanceListPresenter(Of CustomList)

    Private _view As ICustomList

    Public Sub New(ByVal view As ICustomList)
        _view = view
        _view.CustomListList = List
    End Sub

    ''' <summary>
    ''' Marks the list deleted; it leaves the database with the next Update.
    ''' </summary>
    Public Sub Delete(ByVal Record As CustomList)
        Record.Delete()
    End Sub

End Class
