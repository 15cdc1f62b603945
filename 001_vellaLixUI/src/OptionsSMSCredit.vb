' Redeems an SMS credit code in a dialog. The OK handler checks the code's length, credit count,
' validity and site match before saving it. DialogResult becomes OK only after a successful save,
' so the caller can tell whether credits were added.
Imports vellaLix.MPPresenter
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
Public Class OptionsSMSCredit


  Public Sub New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    Me.Icon = My.Resources.bpa
    ' Defaults to Cancel, so closing the window any other way reports no change.
    Me.DialogResult = DialogResult.Cancel
    Me.AcceptButton = btnOK
    Me.StartPosition = FormStartPosition.CenterParent
    Me.TopMost = True

  End Sub

  Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
    ' Codes of any other length are rejected before any key parsing.
    If (textEditCreditCode.Text.Length = 34) Then
      Dim SMS As New SMSInfoMessageMedia
      Dim CreditsAdded As Integer = SMS.GetCreditsFromSMSKey(textEditCreditCode.Text)
      ' VB's And does not short-circuit, so ValidateSMSKey runs even when no credits were read.
      If (CreditsAdded > 0 And SMS.ValidateSMSKey(textEditCreditCode.Text)) Then
        Dim Code As String = SMS.GetClinicIdFromSMSKey(textEditCreditCode.Text)
        If (Code = textEditSiteId.Text) Then
          ' A False return is reported to the user as an already used code.
          If (SMS.SaveSMSCreditCode(textEditCreditCode.Text)) Then
            XtraMessageBox.Show(CreditsAdded.ToString + " Bp SMS credits added to Site Id " + Code.ToString, "Bp SMS credits", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.DialogResult = DialogResult.OK
            Me.Close()
          Else
            XtraMessageBox.Show("Bp SMS Code already used", "Bp SMS credits", MessageBoxButtons.OK, MessageBoxIcon.Information)
          End If
        Else
          XtraMessageBox.Show("Bp SMS Code does not correspond to the Site Id", "Bp SMS credits", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
      Else
        XtraMessageBox.Show("Invalid code entered", "Bp SMS credits", MessageBoxButtons.OK, MessageBoxIcon.Information)
      End If

    Else
      XtraMessageBox.Show("Incorrect length code entered", "Bp SMS credits", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End If
  End Sub

  Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
    Me.DialogResult = DialogResult.Cancel
    Me.Close()
  End Sub
End Class
End Namespace
