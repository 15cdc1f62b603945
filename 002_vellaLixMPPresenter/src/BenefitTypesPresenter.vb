' Gives the benefit types view the inherited maintenance list, so grid edits gather in the base
' class's unit of work until Update commits them.
Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface IBenefitTypes
    Property BenefitTypesList() As XPCollection(Of BenefitType)
End Interface

''' <summary>
''' The Centrelink benefit types maintenance grid.
''' </summary>
Public Class BenefitTypesPresenter
    Inherits MaintenanceListPresenter(Of BenefitType)

    Private _view As IBenefitTypes

    Public Sub New(ByVal view As IBenefitTypes)
        _view = view
        ' The view gets the same List instance that the property below returns.
        _view.BenefitTypesList = List
    End Sub

    Public ReadOnly Property BenefitTypesList() As XPCollection(Of BenefitType)
        Get
            Return List
        End Get
    End Property

End Class
