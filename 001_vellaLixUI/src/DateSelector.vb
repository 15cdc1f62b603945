Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Namespace vellaLix.UI
''' <summary>
''' Picks a date between two bounds and the Tyro merchant ID that the EFTPOS reports run for.
''' </summary>
Public Class DateSelector

    Public ReadOnly Property SelectedDate As Date
        Get
            Return dteDate.DateTime.Date
        End Get
    End Property

    Public ReadOnly Property MerchantID As String
        Get
            Return CStr(ddMerchantID.EditValue)
        End Get
    End Property

    Public Sub New(Prompt As String, MinDate As Date, MaxDate As Date)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.bpa
        lblPrompt.Text = Prompt
        dteDate.Properties.MinValue = MinDate
        dteDate.Properties.MaxValue = MaxDate
        dteDate.DateTime = MaxDate

        ' The workstation's merchant ID first, then the practitioners' own ones.
        Dim defaultID As String = My.MyApplication.MPS.TyroMerchantID
        ddMerchantID.Properties.Items.Add(New ImageComboBoxItem($"Default - ({defaultID})", CObj(defaultID)))
        For Each user As Data.Users In My.MyApplication.PractitionerList
            If Not user.UseBusinessTyroMerchantID AndAlso Not String.IsNullOrEmpty(user.UserTyroMerchantID) Then
                ddMerchantID.Properties.Items.Add(New ImageComboBoxItem($"{user.UserFirstLastName} - ({user.UserTyroMerchantID})", CObj(user.UserTyroMerchantID)))
            End If
        Next
        ddMerchantID.EditValue = defaultID
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If dteDate.EditValue Is Nothing OrElse dteDate.DateTime.Date < dteDate.Properties.MinValue.Date OrElse dteDate.DateTime.Date > dteDate.Properties.MaxValue.Date Then
            XtraMessageBox.Show(lblPrompt.Text, "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.DialogResult = DialogResult.None
        ElseIf String.IsNullOrEmpty(MerchantID) Then
            XtraMessageBox.Show("No Tyro merchant ID is set up.", "Merchant ID", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.DialogResult = DialogResult.None
        End If
    End Sub

End Class
End Namespace
