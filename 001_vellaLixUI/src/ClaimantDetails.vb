' Lists the claimants linked to one patient client, loads the chosen claimant into edit fields,
' and saves, adds or retires claimants through a single unit of work. The constructor resolves the
' patient and fills the combo with ClaimantDisplay items for linked clients of entry type 7.
' Choosing an item reloads its fields from the database. Adding appends a placeholder item with an
' empty Guid and locks the combo until Save or Cancel. Saving creates or updates the client and
' its first address, commits, then writes the Guid and name back into the item; deleting sets
' entry type 5 instead of removing the row.
Namespace vellaLix.UI

Public Class ClaimantDetails

#Region "Delcarations"
    ''' <summary>
    ''' The constructor replaces this instance with one bound to the default data layer, and every
    ''' lookup and commit in the form goes through it.
    ''' </summary>
    Private _uow As New DevExpress.Xpo.UnitOfWork

    ''' <summary>
    ''' The patient being viewed; its GUID is stamped on every claimant that is saved.
    ''' </summary>
    Private _patientClient As Data.Client
#End Region

#Region "Classes"
    ''' <summary>
    ''' Combo item pairing a client Guid with display text, where Guid.Empty marks a claimant added
    ''' but not yet saved; ToString supplies the text the combo shows.
    ''' </summary>
    Public Class ClaimantDisplay
        Property ClientGuid As Guid = Nothing
        Property Name As String = ""

        Public Overrides Function ToString() As String
            Return Name
        End Function

    End Class
#End Region

#Region "Initialisation"
    Public Sub New(patientClientGuid As Guid)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _uow = New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer)

        _patientClient = _uow.FindObject(Of Data.Client)(Data.Client.Fields.ClientGUID = patientClientGuid)

        ' The lookup's edit value is a PostcodeGUID, which is why the loader assigns PostcodeGUID
        ' and Save casts the value back to Guid.
        ClaimantAddressLocalityPostcode.Properties.DataSource = New DevExpress.Xpo.XPCollection(Of Data.Postcode)(_uow, Nothing, New DevExpress.Xpo.SortProperty(Data.Postcode.Fields.Suburb, DevExpress.Xpo.DB.SortingDirection.Ascending))


        cboClaimant.Properties.Items.Clear()

        ' A claimant is a Client whose PatientClientGUID is this patient and whose
        ' ClientEntryTypeID is 7; Delete sets the type to 5, so those rows drop out of this query.
        Dim activeClaimants = New DevExpress.Xpo.XPCollection(Of Data.Client)(_uow, (Data.Client.Fields.PatientClientGUID = _patientClient) And (Data.Client.Fields.ClientEntryTypeID = 7), New DevExpress.Xpo.SortProperty(Data.Client.Fields.ClientFirstLastName, DevExpress.Xpo.DB.SortingDirection.Ascending))
        For Each claimant In activeClaimants
            cboClaimant.Properties.Items.Add(New ClaimantDisplay() With {.ClientGuid = claimant.ClientGUID, .Name = claimant.ClientFirstLastName})
        Next
        ' Selecting the first item raises SelectedIndexChanged, which loads that claimant into the
        ' fields.
        cboClaimant.SelectedIndex = 0

        ' This runs after the selection handler, which always enables both groups, so an empty
        ' list has to disable them here.
        If cboClaimant.Properties.Items.Count = 0 Then
            lcgClaimantName.Enabled = False
            lcgClaimantAddress.Enabled = False
        End If

    End Sub
#End Region


    Private Sub cboClaimant_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboClaimant.SelectedIndexChanged
        lcgClaimantName.Enabled = True
        lcgClaimantAddress.Enabled = True

        Dim clm As ClaimantDisplay = cboClaimant.EditValue
        ' Placeholder items have no stored row, so they are skipped and the fields the Add button
        ' cleared stay blank.
        If clm IsNot Nothing AndAlso clm.ClientGuid <> Guid.Empty Then
            Dim claimantclient = _uow.FindObject(Of Data.Client)(Data.Client.Fields.ClientGUID = clm.ClientGuid)
            ClaimantNameFamily.EditValue = claimantclient.LastName
            ClaimantNameFirst.EditValue = claimantclient.FirstName
            ClaimantDateOfBirth.EditValue = claimantclient.DateOfBirth
            ClaimantMedicareNumber.EditValue = claimantclient.MedicareNo
            ClaimantMedicareReferenceNo.EditValue = claimantclient.MedicareReferenceNumber
            ' Only the first address is shown and edited.
            If claimantclient.Addresses.Count > 0 Then
                ClaimantAddressLine1.EditValue = claimantclient.Addresses(0).AddressLine1
                ClaimantAddressLine2.EditValue = claimantclient.Addresses(0).AddressLine2
                ClaimantAddressLocalityPostcode.EditValue = claimantclient.Addresses(0).Postcode.PostcodeGUID
            Else
                ClaimantAddressLine1.EditValue = ""
                ClaimantAddressLine2.EditValue = ""
                ClaimantAddressLocalityPostcode.EditValue = Nothing

            End If
            claimantclient = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Locking the combo and Add button keeps at most one unsaved placeholder; the relabelled
    ''' Delete button then acts as Cancel and discards it without touching the database.
    ''' </summary>
    Private Sub btnAddClaimant_Click(sender As System.Object, e As System.EventArgs) Handles btnAddClaimant.Click
        cboClaimant.Enabled = False
        btnAddClaimant.Enabled = False
        btnDelete.Text = "Cancel"

        cboClaimant.Properties.Items.Add(New ClaimantDisplay() With {.ClientGuid = Guid.Empty, .Name = "New Claimant"})
        ' Selecting the placeholder fires the selection handler, which ignores it because its Guid
        ' is empty.
        cboClaimant.SelectedIndex = cboClaimant.Properties.Items.Count - 1

        ClaimantNameFamily.EditValue = ""
        ClaimantNameFirst.EditValue = ""
        ClaimantDateOfBirth.EditValue = Nothing
        ClaimantMedicareNumber.EditValue = ""
        ClaimantMedicareReferenceNo.EditValue = ""
        ClaimantAddressLine1.EditValue = ""
        ClaimantAddressLine2.EditValue = ""
        ClaimantAddressLocalityPostcode.EditValue = Nothing

    End Sub

    Private Sub btnSaveClaimant_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveClaimant.Click
        Dim clm As ClaimantDisplay = cboClaimant.EditValue
        If clm IsNot Nothing Then

            ' EditValue is compared late-bound, and Nothing compares equal to "", so both an empty
            ' and an unset field fail.
            If ClaimantNameFirst.EditValue = "" Then
                DevExpress.XtraEditors.XtraMessageBox.Show("A claimant must have a first name entered.", "Claimant Validation", MessageBoxButtons.OK)
                Exit Sub
            End If

            If ClaimantNameFamily.EditValue = "" Then
                DevExpress.XtraEditors.XtraMessageBox.Show("A claimant must have a family name entered.", "Claimant Validation", MessageBoxButtons.OK)
                Exit Sub
            End If

            If ClaimantDateOfBirth.EditValue Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show("A claimant must have a birth date entered.", "Claimant Validation", MessageBoxButtons.OK)
                Exit Sub
            End If

            If ClaimantMedicareNumber.EditValue = "" Then
                DevExpress.XtraEditors.XtraMessageBox.Show("A claimant must have a medicare number entered.", "Claimant Validation", MessageBoxButtons.OK)
                Exit Sub
            End If

            If ClaimantMedicareReferenceNo.EditValue = "" Then
                DevExpress.XtraEditors.XtraMessageBox.Show("A claimant must have a medicare reference number entered.", "Claimant Validation", MessageBoxButtons.OK)
                Exit Sub
            End If

            If ClaimantAddressLine1.EditValue <> "" Or ClaimantAddressLine2.EditValue <> "" Or ClaimantAddressLocalityPostcode.EditValue IsNot Nothing Then
                If ClaimantAddressLine1.EditValue = "" Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("A claimant must have address line 1 entered.", "Claimant Validation", MessageBoxButtons.OK)
                    Exit Sub
                End If
                If ClaimantAddressLocalityPostcode.EditValue Is Nothing Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("A claimant must have a post code entered.", "Claimant Validation", MessageBoxButtons.OK)
                    Exit Sub
                End If
            End If

            ' Paired with EndUpdate after the commit so the combo redraws with the item's updated
            ' name.
            cboClaimant.Properties.Items.BeginUpdate()

            Dim claimantclient As Data.Client
            If clm.ClientGuid = Guid.Empty Then
                claimantclient = New Data.Client(_uow)
            Else
                claimantclient = _uow.FindObject(Of Data.Client)(Data.Client.Fields.ClientGUID = clm.ClientGuid)
            End If

            With claimantclient
                ' Type 7 is the same value the constructor filters on, so a saved claimant
                ' reappears on the next load.
                .ClientEntryTypeID = 7
                .PatientClientGUID = _patientClient.ClientGUID
                .LastName = ClaimantNameFamily.EditValue
                .FirstName = ClaimantNameFirst.EditValue
                .DateOfBirth = ClaimantDateOfBirth.EditValue
                .MedicareNo = ClaimantMedicareNumber.EditValue
                Dim medicareRefNo As String = ClaimantMedicareReferenceNo.EditValue
                ' The property is passed ByRef and copied back, so text that is not an integer,
                ' such as "A1", stores 0.
                Integer.TryParse(medicareRefNo, .MedicareReferenceNumber)
                ' The same test as the validation: any address field filled means update or create
                ' the first address; all blank means remove it.
                If ClaimantAddressLine1.EditValue <> "" Or ClaimantAddressLine2.EditValue <> "" Or ClaimantAddressLocalityPostcode.EditValue IsNot Nothing Then
                    If .Addresses.Count = 0 Then
                        .Addresses.Add(New Data.Address(_uow))
                    End If
                    .Addresses(0).AddressLine1 = ClaimantAddressLine1.EditValue
                    .Addresses(0).AddressLine2 = ClaimantAddressLine2.EditValue
                    ' An existing address keeps its type; only a new one defaults to Home.
                    If .Addresses(0).AddressType Is Nothing Then
                        ' default to home
                        .Addresses(0).AddressType = _uow.FindObject(Of Data.AddressType)(Data.AddressType.Fields.AddressType_ = "Home")
                    End If
                    ' The validation above guarantees the postcode value is not Nothing on this
                    ' path, so the Guid cast has a value.
                    .Addresses(0).Postcode = _uow.FindObject(Of Data.Postcode)(Data.Postcode.Fields.PostcodeGUID = DirectCast(ClaimantAddressLocalityPostcode.EditValue, Guid))
                Else
                    If .Addresses.Count > 0 Then
                        ' Address is being removed
                        .Addresses.DeleteObjectOnRemove = True
                        .Addresses.Remove(.Addresses(0))
                    End If
                End If

            End With

            _uow.CommitChanges()

            ' For a new client this stores its freshly created Guid, so later saves update the
            ' same row instead of inserting again.
            clm.ClientGuid = claimantclient.ClientGUID
            clm.Name = claimantclient.ClientFirstLastName

            cboClaimant.Properties.Items.EndUpdate()
            ' Undoes the lock set by the Add button.
            cboClaimant.Enabled = True
            btnAddClaimant.Enabled = True
            btnDelete.Text = "Delete"

        End If
    End Sub

    ''' <summary>
    ''' Serves as both Delete and, after Add, Cancel.
    ''' </summary>
    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        Dim clm As ClaimantDisplay = cboClaimant.EditValue

        If clm IsNot Nothing Then
            cboClaimant.Properties.Items.Remove(clm)
            ' A placeholder has no stored row, so removing its item is enough.
            If clm.ClientGuid <> Guid.Empty Then
                Dim claimantclient = _uow.FindObject(Of Data.Client)(Data.Client.Fields.ClientGUID = clm.ClientGuid)
                ' Retires the claimant by changing its entry type rather than deleting the row.
                claimantclient.ClientEntryTypeID = 5
                _uow.CommitChanges()
            End If
            ' Reselecting raises the selection handler, which enables both groups, so the empty
            ' case below clears the fields and disables them again.
            cboClaimant.SelectedIndex = 0

            If cboClaimant.Properties.Items.Count = 0 Then
                ClaimantNameFamily.EditValue = ""
                ClaimantNameFirst.EditValue = ""
                ClaimantDateOfBirth.EditValue = Nothing
                ClaimantMedicareNumber.EditValue = ""
                ClaimantMedicareReferenceNo.EditValue = ""
                ClaimantAddressLine1.EditValue = ""
                ClaimantAddressLine2.EditValue = ""
                ClaimantAddressLocalityPostcode.EditValue = Nothing
                lcgClaimantName.Enabled = False
                lcgClaimantAddress.Enabled = False
            End If
            ' Restores the state the Add button changed when this click served as Cancel.
            cboClaimant.Enabled = True
            btnAddClaimant.Enabled = True
            btnDelete.Text = "Delete"

        End If
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        ' Field edits reach the unit of work only inside Save, which commits straight away, so
        ' closing leaves nothing pending.
        Close()
    End Sub

End Class
End Namespace
