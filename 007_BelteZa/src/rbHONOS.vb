''' <summary>
''' Raises ScoreChanged, without arguments, whenever rgrpHONOS changes value; nothing is raised
''' until Load attaches the handler.
''' </summary>
Public Class rbHONOS

    Public Event ScoreChanged()
    Private Sub rbHONOS_EditValueChanged(sender As Object, e As EventArgs)
        RaiseEvent ScoreChanged()
    End Sub

    Private Sub rbHONOS_Load(sender As Object, e As EventArgs) Handles Me.Load
        AddHandler Me.rgrpHONOS.EditValueChanged, AddressOf rbHONOS_EditValueChanged
    End Sub
End Class
