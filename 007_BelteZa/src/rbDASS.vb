''' <summary>
''' One questionnaire item: it raises ScoreChanged whenever its RadioGroup1 value changes, so the
''' DASS control can re-tally every total.
''' </summary>
Public Class rbDASS


    Public Event ScoreChanged()

    Private Sub rgrpDASS_EditValueChanged(sender As System.Object, e As System.EventArgs)
        RaiseEvent ScoreChanged()
    End Sub

    Private Sub rbHONOS_Load(sender As Object, e As EventArgs) Handles Me.Load
        AddHandler RadioGroup1.EditValueChanged, AddressOf rgrpDASS_EditValueChanged
    End Sub
End Class
