Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
''' <summary>
''' Adds a referral for a client: the referrer, reason, date and its length. The referral is made in the
''' client's session; with save (the default) it is saved there at once, otherwise the caller saves it
''' with the client (a new client not yet saved).
''' </summary>
Public Class NewReferralForm

    Private _client As Data.Client
    Private _save As Boolean
    Private _referral As Data.Referral

    Public Sub New(client As Data.Client, Optional save As Boolean = True)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _client = client
        _save = save

        EditorHelper.InitLookUpEdit(lueReferrer, "ReferrerLastFirstName", "This", "")
        lueReferrer.Properties.DataSource = New XPCollection(Of Data.Referrers)(client.Session, CriteriaOperator.Parse("ReferrerInactive = False"),
                                                                              New SortProperty("ReferrerLastName", DevExpress.Xpo.DB.SortingDirection.Ascending))
        lueReferrer.Properties.Columns.Clear()
        lueReferrer.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReferrerLastFirstName", 100, "Referrer"))
        lueReferrer.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReferrerProviderID", 60, "Provider No"))

        EditorHelper.InitLookUpEdit(lueReason, "ReferralReason_", "This", "")
        lueReason.Properties.DataSource = New XPCollection(Of Data.ReferralReason)(client.Session)
        lueReason.Properties.Columns.Clear()
        lueReason.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReferralReason_", 100, "Reason"))

        dteReferralDate.DateTime = Date.Today
        speMonths.Value = 12
    End Sub

    ''' <summary>
    ''' The referral made when the dialog closed with OK; Nothing otherwise.
    ''' </summary>
    Public ReadOnly Property Referral As Data.Referral
        Get
            Return _referral
        End Get
    End Property

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If lueReferrer.EditValue Is Nothing Then
            XtraMessageBox.Show("Please select the Referrer.", "New Referral", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If dteReferralDate.EditValue Is Nothing Then
            XtraMessageBox.Show("Please enter the Referral Date.", "New Referral", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        _referral = New Data.Referral(_client.Session)
        With _referral
            .Client = _client
            .Referrers = CType(lueReferrer.EditValue, Data.Referrers)
            .ReferralReason = CType(lueReason.EditValue, Data.ReferralReason)
            .ReferralDate = dteReferralDate.DateTime.Date
            .ReferralDurationMonths = CInt(speMonths.Value)
            .ReferralDurationNoOfVisits = CInt(speVisits.Value)
            .ReferralDetails = txtDetails.Text
            .IsCurrentReferral = True
        End With

        If _save Then
            If TypeOf _client.Session Is UnitOfWork Then
                CType(_client.Session, UnitOfWork).CommitChanges()
            Else
                _referral.Save()
            End If
        End If

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
End Namespace
