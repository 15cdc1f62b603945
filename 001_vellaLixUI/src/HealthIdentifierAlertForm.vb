' Shows a modal dialog centred on its parent, with a header, explanatory text and a grid bound to
' the given table. Columns are sized to fit their content.
Namespace vellaLix.UI
Public Class HealthIdentifierAlertForm
    Public Sub Display(BlurbHeader As String, Blurb As String, data As DataTable)
        With GridClientInfo
            .DataMember = ""
            .DataSource = data
        End With
        GridView1.BestFitColumns()
        Me.StartPosition = FormStartPosition.CenterParent

        LabelBlurbHeader.Text = BlurbHeader
        LabelBlurb.Text = Blurb

        Me.ShowDialog()
    End Sub
End Class
End Namespace
