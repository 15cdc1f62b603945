Namespace vellaLix.UI
''' <summary>
''' A component that ClientView's designer places on the form beside its grids (RowStateHelper1).
''' </summary>
Public Class RowStateHelper
    Inherits System.ComponentModel.Component
End Class
End Namespace
