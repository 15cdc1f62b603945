' Wires a medications view to the inherited maintenance list: the constructor gives the view the
' base class's List, and MedicationsList returns that same List to other callers.
Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface IMedications
    Property MedicationsList() As XPCollection(Of Medications)
    Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean
End Interface

''' <summary>
''' The medications maintenance grid.
''' </summary>
Public Class MedicationsPresenter
    Inherits MaintenanceListPresenter(Of Medications)

    Private _view As IMedications

    Public Sub New(ByVal view As IMedications)
        _view = view
        _view.MedicationsList = List
    End Sub

    Public ReadOnly Property MedicationsList() As XPCollection(Of Medications)
        Get
            Return List
        End Get
    End Property

End Class
