' A modal dialog that collects a payment method, and optionally a payment amount, for a client's
' invoice payment. On Load it creates an InvoicePaymentMethodPresenter with itself as the view,
' and the presenter can fill the drop-down through the write-only PaymentTypeList. Picking an
' entry copies its key into PaymentMethodTypeGUID. The OK handler checks the amount and the
' selection before closing with an OK result, so callers should read PaymentAmount,
' PaymentMethodTypeGUID and SetAsPreferredType only after an OK result.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Public Class InvoicePaymentMethod
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IInvoicePaymentMethod

#Region " Design "

    Private presenter As InvoicePaymentMethodPresenter

#End Region

#Region " Constructor "

    Public Sub New(ClientID As Guid, PromptForAmount As Boolean)
        InitializeComponent()
        Icon = My.Resources.bpa

        Me._clientID = ClientID
        Me._promptForAmount = PromptForAmount
        Me.Text = "Payment Method"

        ' Exactly one of the two optional layout items stays visible: the amount field when an
        ' amount is prompted, the preferred-type checkbox otherwise.
        If PromptForAmount = True Then
            SetAsPreferredLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            PaymentAmountLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

#End Region

#Region " Properties "

    Private _clientID As Guid
    Private _promptForAmount As Boolean

    WriteOnly Property PaymentTypeList As XPCollection(Of vellaLix.Data.PaymentTypes) Implements IInvoicePaymentMethod.PaymentTypeList
        Set(value As XPCollection(Of vellaLix.Data.PaymentTypes))
            With Me.ddPaymentTypes.Properties
                .DataSource = value
                ' The selected record's PaymentTypeGUID becomes the editor's EditValue, which the
                ' EditValueChanged handler stores as the chosen method key.
                .ValueMember = "PaymentTypeGUID"
                .DisplayMember = "PaymentType"
            End With
        End Set
    End Property

    Property ClientGUID As Guid
        Get
            Return _clientID
        End Get
        Set(value As Guid)
            _clientID = value
        End Set
    End Property

    Property PromptForAmount As Boolean
        Get
            Return _promptForAmount
        End Get
        Set(value As Boolean)
            _promptForAmount = value
        End Set
    End Property

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click

        'check payment value entered if required
        If PromptForAmount = True Then
            ' OrElse stops before CDec when the text is empty, and an amount of 0 is rejected just
            ' like a blank one.
            If CStr(txtAmount.EditValue) = String.Empty OrElse CDec(txtAmount.EditValue) = 0 Then
                Me.PaymentAmount = 0
                DevExpress.XtraEditors.XtraMessageBox.Show("Please enter a Payment Amount", "Payment Creation", MessageBoxButtons.OK)
                Exit Sub
            End If
        End If

        ' This also runs when no amount is prompted, where the field is hidden, so a blank field
        ' gives an amount of 0.
        If CStr(txtAmount.EditValue) = String.Empty Then
            Me.PaymentAmount = 0
        Else
            Me.PaymentAmount = CDec(txtAmount.EditValue)
        End If


        ' The amount is stored before this check, so a click rejected here for a missing method
        ' still updates PaymentAmount.
        If ddPaymentTypes.EditValue Is Nothing Then
            Me.PaymentMethodTypeGUID = Nothing
            DevExpress.XtraEditors.XtraMessageBox.Show("Please select a Payment Method", "Payment Creation", MessageBoxButtons.OK)
            Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private _paymentAmount As Decimal

    Property PaymentAmount() As Decimal Implements vellaLix.MPPresenter.IInvoicePaymentMethod.PaymentAmount
        Get
            Return _paymentAmount
        End Get
        Set(Value As Decimal)
            If _paymentAmount <> Value Then
                _paymentAmount = Value
            End If
        End Set
    End Property

    ReadOnly Property SetAsPreferredType As Boolean Implements vellaLix.MPPresenter.IInvoicePaymentMethod.SetAsPreferredType
        Get
            Return chkSetAsPreferred.Checked
        End Get
    End Property

#End Region

#Region " EventHandlers "

    Private Sub InvoicePaymentMethod_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The presenter is created on Load, after the constructor has already chosen which layout
        ' items to show.
        presenter = New InvoicePaymentMethodPresenter(Me)

    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' For a Guid, Nothing means Guid.Empty, which is the value until a payment type is picked.
    ''' </summary>
    Private _paymentMethodTypeGUID As Guid = Nothing

    Property PaymentMethodTypeGUID As Guid Implements vellaLix.MPPresenter.IInvoicePaymentMethod.PaymentMethodTypeGUID
        Get
            Return _paymentMethodTypeGUID
        End Get
        Set(value As Guid)
            If _paymentMethodTypeGUID <> value Then
                _paymentMethodTypeGUID = value
            End If
        End Set
    End Property

    Private Sub ddPaymentTypes_EditValueChanged(sender As Object, e As EventArgs) Handles ddPaymentTypes.EditValueChanged
        ' This writes the backing field directly and skips the property setter.
        _paymentMethodTypeGUID = Me.ddPaymentTypes.EditValue
    End Sub

#End Region

End Class
End Namespace
