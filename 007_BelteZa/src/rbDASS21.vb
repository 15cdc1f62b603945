''' <summary>
''' Raises ScoreChanged, which carries no value, whenever RadioGroup1's value changes; the relay is
''' wired only in the Load handler, so changes before loading raise nothing.
''' </summary>
Public Class rbDASS21

    Public Event ScoreChanged()

    Private Sub rgrpDASS_EditValueChanged(sender As Object, e As EventArgs)
        RaiseEvent ScoreChanged()
    End Sub

    Private Sub rbHONOS_Load(sender As Object, e As EventArgs) Handles Me.Load
        AddHandler Me.RadioGroup1.EditValueChanged, AddressOf rgrpDASS_EditValueChanged
    End Sub
End Class
