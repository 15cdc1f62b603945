''' <summary>
''' A window showing a web page: Google's consent page for the access code, the VelviTia
''' delivery report.
''' </summary>
Public Class MPBrowser
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser

    Public Sub New()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser With {.Dock = DockStyle.Fill, .Name = "WebBrowser1"}
        Me.Controls.Add(Me.WebBrowser1)
        Me.Name = "MPBrowser"
        Me.Text = "Browser"
        Me.Size = New Size(900, 700)
    End Sub

End Class
