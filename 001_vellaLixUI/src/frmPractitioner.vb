Namespace vellaLix.UI
''' <summary>
''' Adds no behavior beyond the designer layout.
''' </summary>
Public Class frmPractitioner

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


End Class
End Namespace
