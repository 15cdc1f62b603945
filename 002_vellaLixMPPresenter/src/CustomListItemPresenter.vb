Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface ICustomListItem
    Property CustomListItemList() As XPCollection(Of CustomListItem)
    WriteOnly Property CustomListList() As XPCollection(Of CustomList)
    ReadOnly Property ClientLayoutFileLocation() As String
    ReadOnly Property MaintenanceGrid() As DevExpress.XtraGrid.Views.Grid.GridView
    Sub AddNew()
    Sub ApplyChanges()
    Function IsValid() As Boolean
    Sub Cancel()
    Sub ExcelExport(ByVal fileLocation As String)
    Sub PrintGrid()
    Function HasChanges() As Boolean
    Sub SetAutoFilterRow(ByVal ShowAutoFilterRow As Boolean)
End Interface

''' <summary>
''' The custom list items maintenance grid: each item belongs to one of the custom lists offered
''' in its List column.
''' </summary>
Public Class CustomListItemPresenter
    Inherits MaintenanceListPresenter(Of CustomListItem)

    Private _view As ICustomListItem

    Public Sub New(ByVal view As ICustomListItem)
        _view = view
        _view.CustomListList = New XPCollection(Of CustomList)(uOW)
        _view.CustomListItemList = List
    End Sub

    ''' <summary>
    ''' Marks the item deleted; it leaves the database with the next Update.
    ''' </summary>
    Public Sub Delete(ByVal Item As CustomListItem)
        Item.Delete()
    End Sub

End Class
