' Find panel that MPGridView shows over its rows: the library's find control with extra parts
' built by the designer.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Namespace vellaLix.UI
Public Class MPFindControl
    Inherits DevExpress.XtraGrid.Controls.FindControl

    Sub New()
        MyBase.New()
    End Sub

    Sub New(view As ColumnView, properties As Object)
        ' MPGridView.CreateFindPanel calls this with itself and its panel properties, and the base
        ' control is set up before InitializeComponent builds the added parts.
        MyBase.New(view, properties)
        InitializeComponent()
    End Sub

    Private Sub btnAddReferrer_Click(sender As Object, e As EventArgs) Handles btnAddReferrer.Click

    End Sub
End Class
End Namespace
