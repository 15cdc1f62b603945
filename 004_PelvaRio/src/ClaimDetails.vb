''' <summary>
''' Shows a prepared claim for the user to check before it is lodged. The editors are bound to the
''' claim, so what the user changes is what is sent; OK lodges, Cancel abandons.
''' </summary>
Public Class ClaimDetails
    Private _claim As MedicareBase
    Private _paymentDetails As vellaLix.Data.PaymentDetails

    Public Sub New(ByVal claim As MedicareBase, ByVal paymentDetails As vellaLix.Data.PaymentDetails)
        InitializeComponent()
        _claim = claim
        _paymentDetails = paymentDetails
        BindingSource1.DataSource = claim
        Text = String.Format("{0} Claim", claim.type)
        ConfirmTextBox.Text = String.Format("{0} item(s), total {1:C}", claim.items.Count, claim.items.Sum(Function(i) i.chargeAmount))
        Bind(PatientNameFirst, claim.patient.name, "first")
        Bind(PatientNameFamily, claim.patient.name, "family")
        Bind(ProviderServicing, claim.provider, "servicing")
        Bind(LocationName, claim.location, "name")
        Bind(ReferralProvider, claim.referral, "provider")
        If Not IsNothing(claim.patient.medicare) Then
            Bind(PatientMedicareNumber, claim.patient.medicare, "number")
            Bind(PatientMedicareReference, claim.patient.medicare, "ref")
        End If
        If Not IsNothing(claim.patient.dva) Then Bind(PatientDvaNumber, claim.patient.dva, "number")
    End Sub

    Private Sub Bind(ByVal editor As Control, ByVal part As Object, ByVal member As String)
        editor.DataBindings.Add("EditValue", part, member, True, DataSourceUpdateMode.OnPropertyChanged)
    End Sub
End Class
