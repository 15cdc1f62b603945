''' <summary>
''' Raises ScoreChanged, without arguments, each time the radio group's value changes, once Load has
''' attached the handler.
''' </summary>
Public Class rbYBOCS

    Public Event ScoreChanged()
    Private Sub rbYBOCS_EditValueChanged(sender As Object, e As EventArgs)
        RaiseEvent ScoreChanged()
    End Sub

    Private Sub rbYBOCS_Load(sender As Object, e As EventArgs) Handles Me.Load
        AddHandler Me.RadioGroup1.EditValueChanged, AddressOf rbYBOCS_EditValueChanged
    End Sub
End Class
