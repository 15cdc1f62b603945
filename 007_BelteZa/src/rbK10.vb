''' <summary>
''' Forwards each edit of rgrpK10 as a ScoreChanged event, posted through the control's message
''' queue rather than raised directly.
''' </summary>
Public Class rbK10
    Public Event ScoreChanged()

    Private Sub rgrpK10_EditValueChanged(sender As Object, e As EventArgs)
        ' BeginInvoke queues the raise, so listeners run after this edit-value handler returns,
        ' not inside it.
        BeginInvoke(New Action(AddressOf ScoreHasChanged))
    End Sub

    Private Sub ScoreHasChanged()
        RaiseEvent ScoreChanged()
    End Sub

    Private Sub rbHONOS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Wired at Load, so edits made before loading raise no ScoreChanged.
        AddHandler rgrpK10.EditValueChanged, AddressOf rgrpK10_EditValueChanged
    End Sub
End Class
