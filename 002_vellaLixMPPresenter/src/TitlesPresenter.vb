Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface ITitles
    Property TitlesList() As XPCollection(Of Titles)
    Sub AddNew()
    Sub ApplyChanges()
    Function IsValid() As Boolean
    Sub Cancel()
    Sub ExcelExport(ByVal fileLocation As String)
    Sub PrintGrid()
    Function HasChanges() As Boolean
End Interface

''' <summary>
''' The titles maintenance grid (Mr, Mrs, Dr …, each with the gender it implies).
''' </summary>
Public Class TitlesPresenter
    Inherits MaintenanceListPresenter(Of Titles)

    Private _view As ITitles

    Public Sub New(ByVal view As ITitles)
        _view = view
        _view.TitlesList = List
    End Sub

    Public ReadOnly Property TitlesList() As XPCollection(Of Titles)
        Get
            Return List
        End Get
    End Property

End Class
