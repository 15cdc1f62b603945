Namespace vellaLix.UI
Public Class ConsultationPrevDetail
  Inherits DevExpress.XtraEditors.XtraForm

  Public Sub New(ByVal Heading As String, ByVal PrevConsultText As String)
    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    Me.Text = Heading
    Me.PrevConsultMemoEdit.Properties.ReadOnly = True
    Me.PrevConsultMemoEdit.Text = PrevConsultText
    Me.Icon = My.Resources.bpa

  End Sub

  Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
    Me.Close()
  End Sub

  Private Sub btnCopy_Click(sender As System.Object, e As System.EventArgs) Handles btnCopy.Click
    ' Copy only takes the current selection, so select everything first or only the highlighted
    ' part reaches the clipboard.
    Me.PrevConsultMemoEdit.SelectAll()
    Me.PrevConsultMemoEdit.Copy()
    Me.Close()
  End Sub

End Class
End Namespace
