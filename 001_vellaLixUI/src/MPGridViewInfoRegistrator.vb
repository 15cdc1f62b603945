' Registration entry that tells a grid to build an MPGridView whenever the view name MPGridView is
' requested; MPGridControl adds it to its view list.
Imports DevExpress.XtraGrid.Registrator
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.GridControl
Imports DevExpress.XtraGrid

Namespace vellaLix.UI
Public Class MPGridViewInfoRegistrator
    Inherits GridInfoRegistrator

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Function CreateView(grid As GridControl) As BaseView
        ' Passes the grid in, so the new view is attached to it from the start.
        Return New MPGridView(grid)
    End Function

    Public Overrides ReadOnly Property ViewName() As String
        Get
            ' This is the same string MPGridControl.CreateDefaultView asks for.
            Return "MPGridView"
        End Get
    End Property
End Class
End Namespace
