Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface ICustomListField
    Property CustomListFieldList() As XPCollection(Of CustomListField)
    WriteOnly Property CustomListList() As XPCollection(Of CustomList)
End Interface

''' <summary>
''' The custom list fields maintenance grid: each field belongs to one of the custom lists offered
''' in its List column.
''' </summary>
Public Class CustomListFieldPresenter
    Inherits MaintenanceListPresenter(Of CustomListField)

    Private _view As ICustomListField

    Public Sub New(ByVal view As ICustomListField)
        _view = view
        _view.CustomListList = New XPCollection(Of CustomList)(uOW)
        _view.CustomListFieldList = List
    End Sub

    ''' <summary>
    ''' Marks the field deleted; it leaves the database with the next Update.
    ''' </summary>
    Public Sub Delete(ByVal Record As CustomListField)
        Record.Delete()
    End Sub

End Class
