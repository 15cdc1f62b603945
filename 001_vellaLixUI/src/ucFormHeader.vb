Namespace vellaLix.UI
''' <summary>
''' The title strip at the top of a form, with a button that asks the form to open its layout
''' customisation.
''' </summary>
Public Class ucFormHeader

    Public Event CustomizeForm As EventHandler

    Public Property HeaderText As String
        Get
            Return lblHeader.Text
        End Get
        Set(value As String)
            lblHeader.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Sets the title, shows the header and shows the customise button only where the form allows it.
    ''' </summary>
    Public Sub Init(headerText As String, allowCustomize As Boolean)
        Me.HeaderText = headerText
        btnCustomize.Visible = allowCustomize
        Me.Visible = True
    End Sub

    Private Sub btnCustomize_Click(sender As Object, e As EventArgs) Handles btnCustomize.Click
        RaiseEvent CustomizeForm(Me, EventArgs.Empty)
    End Sub

End Class
End Namespace
