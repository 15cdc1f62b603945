' Dialog offering a source choice through rgrpSource. OK or Cancel sets DialogResult and closes
' the form, and the selected source is then read through UseWebcam.
Namespace vellaLix.UI
Public Class ClientImageDialog
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    ''' <summary>
    ''' Converts rgrpSource's current EditValue to Integer on each read rather than storing it.
    ''' </summary>
    Public ReadOnly Property UseWebcam As Integer
        Get
            Return rgrpSource.EditValue
        End Get
    End Property
    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub ClientImageDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.Resources.bpa
    End Sub
End Class
End Namespace
