' Grid view that replaces the library's find panel with MPFindControl and reports its name as
' MPGridView, which ties it to MPGridViewInfoRegistrator and MPGridControl.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Controls
Imports DevExpress.XtraGrid.Views.Grid
Namespace vellaLix.UI
<System.ComponentModel.DesignerCategory("")> _
Public Class MPGridView
    Inherits GridView
    Public Sub New()
        ' Passes Nothing for the grid, so the view can be created before it is attached to one.
        Me.New(nothing)
    End Sub

    Public Sub New(ByVal grid As DevExpress.XtraGrid.GridControl)
        MyBase.New(grid)
    End Sub

    Protected Overrides Function CreateFindPanel(ByVal findPanelProperties As Object) As FindControl
        ' Passes this view and the panel properties through, so the custom panel is tied to this
        ' view.
        Return New MPFindControl(Me, findPanelProperties)
    End Function

    Protected Overrides ReadOnly Property ViewName() As String
        Get
            ' Must equal MPGridViewInfoRegistrator.ViewName.
            Return "MPGridView"
        End Get
    End Property
End Class
End Namespace
