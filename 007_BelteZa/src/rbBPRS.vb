''' <summary>
''' Raises ScoreChanged, without arguments, whenever the radio group's value changes; the handler is
''' attached on Load.
''' </summary>
Public Class rbBPRS

    Public Event ScoreChanged()
    Private Sub rbBPRS_EditValueChanged(sender As Object, e As EventArgs)
        RaiseEvent ScoreChanged()
    End Sub

    Private Sub rbBPRS_Load(sender As Object, e As EventArgs) Handles Me.Load
        AddHandler Me.RadioGroup1.EditValueChanged, AddressOf rbBPRS_EditValueChanged
    End Sub
End Class
