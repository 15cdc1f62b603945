' Grid control that adds MPGridViewInfoRegistrator to its list of known view types and makes
' MPGridView its default view, so a new grid shows the custom find panel.
Imports DevExpress.XtraGrid.Registrator

Namespace vellaLix.UI
Public Class MPGridControl
    Inherits DevExpress.XtraGrid.GridControl

    Protected Overrides Sub RegisterAvailableViewsCore(ByVal collection As InfoCollection)
        MyBase.RegisterAvailableViewsCore(collection)
        collection.Add(New MPGridViewInfoRegistrator())
    End Sub

    Protected Overrides Function CreateDefaultView() As DevExpress.XtraGrid.Views.Base.BaseView
        ' This name is matched against the ViewName of the registrator added in
        ' RegisterAvailableViewsCore.
        Return CreateView("MPGridView")
    End Function
End Class
End Namespace
