''' <summary>
''' Dialog that the DASS control opens modally; its button simply closes it.
''' </summary>
Public Class DASSInfo

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub

End Class
