' Links the medical conditions maintenance screen to its data: the constructor gives the view the
' List of the MaintenanceListPresenter base, and MedicalConditionsList returns that same
' collection.
Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface IMedicalConditions
    Property MedicalConditionsList() As XPCollection(Of MedicalConditions)
End Interface

''' <summary>
''' The medical conditions maintenance grid.
''' </summary>
Public Class MedicalConditionsPresenter
    Inherits MaintenanceListPresenter(Of MedicalConditions)

    Private _view As IMedicalConditions

    Public Sub New(ByVal view As IMedicalConditions)
        _view = view
        _view.MedicalConditionsList = List
    End Sub

    Public ReadOnly Property MedicalConditionsList() As XPCollection(Of MedicalConditions)
        Get
            Return List
        End Get
    End Property

End Class
