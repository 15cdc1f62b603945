' A dialog that edits the address, postcode, phone and fax fields of one referrer taken from a
' collection the caller supplies. The constructor finds the referrer by GUID, copies its fields
' into the editors and binds the postcode lookup to a separate postcode collection. OK writes the
' editor values back onto that same object and closes. Cancel only closes. Neither button commits
' a session.
Option Explicit On
Option Infer Off

Imports DevExpress.Xpo
Imports vellaLix.Data

Namespace vellaLix.UI
Public Class ReferrersAddressView

    Private _referrer As Referrers
    Private _referrers As XPCollection(Of Referrers)

    Sub New(ByVal Referrers As XPCollection(Of Referrers), ReferrerGUID As Guid)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _referrers = Referrers
        ' The GUID must exist in the collection, because the field reads below assume a referrer
        ' was found.
        _referrer = _referrers.Lookup(ReferrerGUID)

        ' Only a DBNull value counts as missing here. Any other value, Nothing included, is shown
        ' as it is.
        If IsDBNull(_referrer.ReferrerFullName) Then
            ReferrerFullNameLabel.Text = "No Name entered"
        Else
            ReferrerFullNameLabel.Text = _referrer.ReferrerFullName
        End If

        If Not IsDBNull(_referrer.ReferrerAddressLine1) Then
            AddressLine1TextEdit.EditValue = _referrer.ReferrerAddressLine1
        Else
            AddressLine1TextEdit.EditValue = String.Empty
        End If

        If Not IsDBNull(_referrer.ReferrerAddressLine2) Then
            AddressLine2TextEdit.EditValue = _referrer.ReferrerAddressLine2
        Else
            AddressLine2TextEdit.EditValue = String.Empty
        End If

        If Not IsDBNull(_referrer.Postcode) Then
            PostcodeIDLookUpEdit.EditValue = _referrer.Postcode
        Else
            ' Nothing clears the lookup, so no suburb is preselected.
            PostcodeIDLookUpEdit.EditValue = Nothing
        End If

        If Not IsDBNull(_referrer.ReferrerPhone1) Then
            ReferrerPhone1TextEdit.EditValue = _referrer.ReferrerPhone1
        Else
            ReferrerPhone1TextEdit.EditValue = String.Empty
        End If

        If Not IsDBNull(_referrer.ReferrerPhone2) Then
            ReferrerPhone2TextEdit.EditValue = _referrer.ReferrerPhone2
        Else
            ReferrerPhone2TextEdit.EditValue = String.Empty
        End If

        If Not IsDBNull(_referrer.ReferrerFax) Then
            ReferrerFaxTextEdit.EditValue = _referrer.ReferrerFax
        Else
            ReferrerFaxTextEdit.EditValue = String.Empty
        End If

        ' The postcodes load through their own UnitOfWork on the default data layer, not through
        ' the referrers' session.
        Dim _xpPostcodeCollection As New XPCollection(Of Postcode)(New UnitOfWork(XpoDefault.DataLayer))

        ' The lookup shows Suburb but matches EditValue against PostcodeGUID.
        With PostcodeIDLookUpEdit.Properties
            .DataSource = _xpPostcodeCollection
            .DisplayMember = "Suburb"
            .ValueMember = "PostcodeGUID"
        End With

    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click

        With _referrer

            ' The postcode is written only when a selection exists, so clearing the lookup keeps
            ' the old postcode.
            If Not IsDBNull(PostcodeIDLookUpEdit.EditValue) And PostcodeIDLookUpEdit.EditValue IsNot Nothing Then
                .Postcode = PostcodeIDLookUpEdit.EditValue
            End If


            ' The text is copied whenever EditValue is not DBNull, so an emptied box writes an
            ' empty string.
            If Not IsDBNull(ReferrerPhone1TextEdit.EditValue) Then
                .ReferrerPhone1 = ReferrerPhone1TextEdit.Text
            End If

            If Not IsDBNull(ReferrerPhone2TextEdit.EditValue) Then
                .ReferrerPhone2 = ReferrerPhone2TextEdit.Text
            End If

            If Not IsDBNull(AddressLine1TextEdit.EditValue) Then
                .ReferrerAddressLine1 = AddressLine1TextEdit.Text
            End If

            If Not IsDBNull(AddressLine2TextEdit.EditValue) Then
                .ReferrerAddressLine2 = AddressLine2TextEdit.Text
            End If

            If Not IsDBNull(ReferrerFaxTextEdit.EditValue) Then
                .ReferrerFax = ReferrerFaxTextEdit.Text
            End If

        End With

        ' The edits stay on the referrer object in memory, because no commit happens here.
        Me.Close()

    End Sub

    Private Sub CancelBtn_Click(sender As Object, e As EventArgs) Handles CancelBtn.Click

        Me.Close()

    End Sub

End Class
End Namespace
