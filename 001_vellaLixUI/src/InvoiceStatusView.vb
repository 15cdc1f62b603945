' A modal dialog for choosing an invoice status from a five-item radio group. The caller must call
' SetInitialValues before showing it: that stores the starting status in both InitialValue and
' NewStatusValue, enables only the items the caller allows, and sets the message text. Each pick
' updates NewStatusValue, and the caller compares it with InitialValue after OK.
Namespace vellaLix.UI
Public Class InvoiceStatusView

    Private _statusValue As Integer
    Private _initialValue As Integer

    Public Sub SetInitialValues(CurrentValue As Integer, Draft As Boolean, AwaitingPayment As Boolean, Paid As Boolean, Void As Boolean, Deleted As Boolean, LabelText As String)
        InitialValue = CurrentValue
        NewStatusValue = CurrentValue
        rgrpStatus.EditValue = InitialValue
        ' The handler is attached after the first EditValue assignment, so that assignment does
        ' not run it; NewStatusValue already holds the same value.
        AddHandler rgrpStatus.EditValueChanged, AddressOf rgrpStatus_EditValueChanged

        ' The flags enable items by position, indexes 0 to 4: Draft, AwaitingPayment, Paid, Void,
        ' Deleted.
        rgrpStatus.Properties.Items(0).Enabled = Draft
        rgrpStatus.Properties.Items(1).Enabled = AwaitingPayment
        rgrpStatus.Properties.Items(2).Enabled = Paid
        rgrpStatus.Properties.Items(3).Enabled = Void
        rgrpStatus.Properties.Items(4).Enabled = Deleted

        LabelControl1.Text = LabelText
    End Sub

    Private Sub rgrpStatus_EditValueChanged(sender As Object, e As EventArgs)
        ' The last pick is kept even on Cancel, so a caller should read it only after OK.
        NewStatusValue = CInt(rgrpStatus.EditValue)
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Public Property NewStatusValue As Integer
        Get
            Return _statusValue
        End Get
        Set(value As Integer)
            _statusValue = value
        End Set
    End Property

    Public Property InitialValue As Integer
        Get
            Return _initialValue
        End Get
        Set(value As Integer)
            _initialValue = value
        End Set
    End Property
End Class
End Namespace
