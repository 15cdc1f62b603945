Namespace vellaLix.UI
''' <summary>
''' A component that ClientView's designer holds (RowStateHelper1); no code of the program calls a member of it.
''' </summary>
Public Class RowStateHelper
    Inherits System.ComponentModel.Component
End Class
End Namespace
