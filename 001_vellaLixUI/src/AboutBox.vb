Namespace vellaLix.UI
''' <summary>
''' Product name, version, copyright and description of the running program.
''' </summary>
Public Class AboutBox

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.bpa
        Me.Text = String.Format("About {0}", My.Application.Info.Title)
        lblProduct.Text = My.Application.Info.ProductName
        lblVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        lblCopyright.Text = My.Application.Info.Copyright
        lblDescription.Text = My.Application.Info.Description
    End Sub

End Class
End Namespace
