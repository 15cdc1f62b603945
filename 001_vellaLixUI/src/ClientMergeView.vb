Namespace vellaLix.UI
''' <summary>
''' The window of the client merge: hosts ClientMerger, which closes it when the merge is done or
''' cancelled.
''' </summary>
Public Class ClientMergeView
    Implements IClientMerger

    Private WithEvents _merger As ClientMerger

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.bpa
        ' The control takes this form as its view, so it is made here rather than in the designer.
        _merger = New ClientMerger(Me) With {.Dock = DockStyle.Fill, .Name = "ClientMerger1"}
        Me.Controls.Add(_merger)
    End Sub

    Public Sub CloseForm() Implements IClientMerger.CloseForm
        Me.Close()
    End Sub

End Class
End Namespace
