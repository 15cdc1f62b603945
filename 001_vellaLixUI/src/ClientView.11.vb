' Manages a client screen's contact and document records, the client picture, spin-editor
' formatting and lookup editors that accept new values. Deleting rows removes any file stored
' under the local document folder and marks the bound XPO objects deleted, then calls
' presenter.SaveContacts. A new lookup value is created in presenter.LookupsUOW, added to the list
' bound to the editor and committed through presenter.UpdateLookups. The field _clientImg holds
' the image shown in PictureEdit1 and is disposed before each replacement. Delete-key handlers on
' lookups set the value to DBNull so the field is stored as empty.
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports vellaLix.MPPresenter
Imports DevExpress.XtraLayout

Namespace vellaLix.UI
Partial Public Class ClientView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements MPPresenter.IClient, IClientAccess

#Region "Class Variables"
#End Region

#Region "Contacts"

    ''' <summary>
    ''' Deletes the selected phone call/SMS rows after a permission check and a Yes/No confirmation.
    ''' Their files are removed first, then each record.
    ''' </summary>
    Private Sub DeleteContact()
        If MainForm.PermittedToRun(4023, False) Then
            If XtraMessageBox.Show("Are you sure you want to delete this Phone Call/SMS record?", "Deletion confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                With gvContacts
                    ' The selected rows are copied into an array before anything is deleted, so
                    ' the set being deleted is fixed first. With no selection the array is empty
                    ' (bound -1), nothing is deleted and SaveContacts still runs.
                    Dim contactsToDelete(.SelectedRowsCount - 1) As Data.Contacts

                    For iNoteRow As Integer = 0 To .SelectedRowsCount - 1
                        ' Negative handles are group rows rather than data rows, so their slots
                        ' stay Nothing and are skipped below.
                        If .GetSelectedRows()(iNoteRow) >= 0 Then contactsToDelete(iNoteRow) = .GetRow(.GetSelectedRows()(iNoteRow))
                    Next

                    ' BeginSort holds back grid re-sorting while records are removed. The Finally
                    ' block makes sure EndSort runs even if a deletion throws.
                    .BeginSort()
                    Try
                        For Each contact As Data.Contacts In contactsToDelete
                            If contact Is Nothing Then Continue For
                            ' Only contacts with a stored document location have a file to remove;
                            ' others are just deleted.
                            If Not String.IsNullOrWhiteSpace(contact.DocumentLocation) Then

                                Dim filePath As String = String.Empty
                                Try
                                    ' The path is a plain concatenation of the local folder and
                                    ' the stored location, with no separator inserted between
                                    ' them.
                                    filePath = My.MyApplication.MPS.LocalDocumentFolder & contact.DocumentLocation
                                    My.Computer.FileSystem.DeleteFile(filePath)
                                Catch ex As System.IO.FileNotFoundException
                                    ' A missing file is not an error here. The user is told, the
                                    ' wait cursor is restored after the message and the record is
                                    ' still deleted.
                                    Cursor.Current = Cursors.Default
                                    XtraMessageBox.Show("File not Found on Disk - continuing", "MelreLio", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Cursor.Current = Cursors.WaitCursor
                                Catch ex As Exception
                                    Cursor.Current = Cursors.Default
                                    XtraMessageBox.Show(ex.Message & " - Cancelling", "MelreLio - Error removing file", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    ' Any other file error leaves the whole method. Contacts
                                    ' already marked deleted earlier in the loop remain so,
                                    ' SaveContacts is not reached, and Finally still calls
                                    ' EndSort.
                                    Return
                                End Try

                                Try
                                    ' In the network version, the copy under RemoteDocumentPath is
                                    ' also removed when that path is set. It is skipped when it
                                    ' matches the local path case-insensitively, so the same file
                                    ' is not deleted twice.
                                    If CalteBex.Config.getIsNetworkVersion Then
                                        Dim remotefilePath As String = My.MyApplication.MPS.RemoteDocumentPath
                                        If Not IsDBNull(remotefilePath) AndAlso remotefilePath <> "" Then
                                            remotefilePath &= contact.DocumentLocation

                                            ' Remote File only needs deleting if different to main filepath which may happen with Special User, doubtful scenario 
                                            If remotefilePath.ToLower <> filePath.ToLower Then My.Computer.FileSystem.DeleteFile(remotefilePath)
                                        End If
                                    End If
                                Catch ex As Exception
                                    ' Failure to remove the network copy only warns; the loop goes
                                    ' on and the record is still deleted.
                                    Cursor.Current = Cursors.Default
                                    XtraMessageBox.Show(ex.Message & " - Error removing file from Network Storage", "MelreLio - Error removing file", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Cursor.Current = Cursors.WaitCursor
                                End Try

                            End If
                            ' Marks the XPO object deleted; the change is saved by the
                            ' presenter.SaveContacts call after the loop.
                            contact.Delete()
                        Next
                    Finally
                        .EndSort()
                    End Try

                    ' Save changes
                    presenter.SaveContacts()
                End With
            End If
        End If
    End Sub

#End Region

#Region "Document methods"

    ''' <summary>
    ''' Paints guidance text into the empty-rows rectangle when the documents grid has no rows.
    ''' DrawString wraps the text inside that rectangle.
    ''' </summary>
    Private Sub gvDocuments_CustomDrawEmptyForeground(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs) Handles gvDocuments.CustomDrawEmptyForeground
        Dim text As String = "No documents recorded For the selected Client" & vbCrLf & vbCrLf & "You can add a New Document by " &
            "clicking the button above And browsing To the file, " & vbCrLf & " Or you can drag And drop the file directly into here from Windows"
        Dim View = CType(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetViewInfo(), DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)
        Dim font As New Font("Tahoma", 8, FontStyle.Regular)
        Dim r As Rectangle = View.ViewRects.EmptyRows
        e.Graphics.DrawString(text, font, Brushes.Black, r)
    End Sub

    ''' <summary>
    ''' Opens the focused document only when document permission is neither NoRead nor None. The
    ''' stored document location and the client's GUID are passed to
    ''' DocumentManagement.OpenEditDocument.
    ''' </summary>
    Private Sub gvDocuments_DoubleClick(sender As Object, e As EventArgs) Handles gvDocuments.DoubleClick
        If presenter.ClientPermissions.Documents <> ClientPermissions.ClientDocumentVisibility.NoRead AndAlso presenter.ClientPermissions.Documents <> ClientPermissions.ClientDocumentVisibility.None Then
            Dim docName As String = gvDocuments.GetFocusedRowCellValue(colDocumentLocation)
            DocumentManagement.OpenEditDocument(docName, ClientGUID)
        End If
    End Sub

    Private Sub gvDocuments_KeyDown(sender As Object, e As KeyEventArgs) Handles gvDocuments.KeyDown
        If e.KeyCode = Keys.Delete Then DeleteDocument()
    End Sub

    ''' <summary>
    ''' Uses the same permission check as contact deletion. With nothing selected it exits without
    ''' prompting or saving, and the prompt wording changes with one versus several selected rows.
    ''' </summary>
    Private Sub DeleteDocument()
        If MainForm.PermittedToRun(4023, False) Then
            With gvDocuments
                If .SelectedRowsCount = 0 Then
                    Exit Sub
                ElseIf .SelectedRowsCount = 1 Then
                    If XtraMessageBox.Show("Are you sure you want To delete this Document?", "Deletion confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
                Else
                    If XtraMessageBox.Show("Are you sure you want To delete these Documents?", "Deletion confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
                End If

                ' Sorting is suspended while rows go; the Finally block resumes it and resets the
                ' cursor on every exit path, including the Return on error.
                .BeginSort()

                Dim filePath As String = String.Empty
                Try
                    Cursor.Current = Cursors.WaitCursor

                    ' Walks the selection from last to first, so rows still to be visited come
                    ' before any row already deleted.
                    For iNoteRow As Integer = .SelectedRowsCount - 1 To 0 Step -1

                        '' Get physical filepaths and delete
                        Dim doc As String = (CType(.GetRow(.GetSelectedRows(iNoteRow)), Data.Contacts)).DocumentLocation

                        Try
                            filePath = My.MyApplication.MPS.LocalDocumentFolder & doc
                            My.Computer.FileSystem.DeleteFile(filePath)
                        Catch ex As System.IO.FileNotFoundException
                            Cursor.Current = Cursors.Default
                            XtraMessageBox.Show("File Not Found On Disk - continuing", "MelreLio", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Cursor.Current = Cursors.WaitCursor
                        Catch ex As Exception
                            Cursor.Current = Cursors.Default
                            XtraMessageBox.Show(ex.Message & " - Cancelling", "MelreLio - error removing file", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' Leaving here skips SaveContacts, so records deleted in earlier
                            ' iterations are left marked but not saved by this method.
                            Return
                        End Try

                        '' delete related db record
                        CType(.GetRow(.GetSelectedRows(iNoteRow)), Data.Contacts).Delete()
                    Next

                Finally
                    .EndSort()
                    Cursor.Current = Cursors.Default
                End Try

                ' Save changes
                presenter.SaveContacts()
            End With
        End If
    End Sub

#End Region

    ''' <summary>
    ''' The dialog's UseWebcam value selects the source. 0 captures from the webcam, 1 browses for
    ''' an image file, and 2 removes the picture. A cancelled capture or browse leaves fileName
    ''' empty, so nothing is saved.
    ''' </summary>
    Private Sub btnAddImage_Click(sender As System.Object, e As System.EventArgs) Handles btnAddImage.Click
        Dim oDlg As New ClientImageDialog

        If oDlg.ShowDialog() = DialogResult.OK Then
            Dim fileName As String = ""

            Select Case oDlg.UseWebcam
                Case 0
                    Dim clientImage As New ClientImageWebcam
                    If clientImage.ShowDialog() = DialogResult.OK Then
                        fileName = clientImage.ImageLocation
                    Else
                        fileName = String.Empty
                    End If
                Case 1
                    Using openFile As OpenFileDialog = New OpenFileDialog()
                        With openFile
                            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                            .Multiselect = False
                            .FileName = ""
                            ' The filter lists PNG, JPG, GIF and BMP files together as one choice.
                            .Filter = "Image files (*.PNG;*.JPG;*.GIF;*.BMP)|*.PNG;*.JPG;*.GIF;*.BMP"
                            .Title = "Please select a file..."
                            .SupportMultiDottedExtensions = False
                            .ShowReadOnly = False
                            .ShowHelp = False
                            If .ShowDialog() = DialogResult.OK Then
                                fileName = .FileName
                            Else
                                fileName = String.Empty
                            End If
                        End With
                    End Using
                Case 2
                    ' delete File
                    PictureEdit1.Image = Nothing
                    ' The editor is cleared before disposing, so it never shows an image that has
                    ' already been disposed. The placeholder is shown after the presenter deletes
                    ' the stored picture.
                    If Not IsNothing(_clientImg) Then _clientImg.Dispose()
                    presenter.DeleteClientImage(My.MyApplication.Online)
                    PictureEdit1.Image = My.Resources.anonymous

            End Select

            ' Case 2 leaves fileName empty, so removing a picture never reaches this save block.
            If Not fileName = "" Then
                Try
                    PictureEdit1.Image = Nothing
                    If Not IsNothing(_clientImg) Then _clientImg.Dispose()
                    ' presenter.SaveClientImage returns the image to display. The previous image
                    ' is disposed first and the editor is cleared before that.
                    _clientImg = presenter.SaveClientImage(fileName, My.MyApplication.Online)
                    PictureEdit1.Image = _clientImg
                Catch ex As Exception
                    MessageBox.Show("Error loading image" & vbNewLine & ex.Message, "MelreLio Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Replaces the shown picture with the presenter's stored image. When none is returned, a clone
    ''' of the placeholder is used, so _clientImg owns its own copy and can be disposed like a
    ''' loaded image.
    ''' </summary>
    Private Sub LoadClientImage()
        If Not IsNothing(_clientImg) Then _clientImg.Dispose() : _clientImg = Nothing
        _clientImg = presenter.LoadClientImage()
        If IsNothing(_clientImg) Then _clientImg = CType(My.Resources.anonymous.Clone, Image)
        PictureEdit1.Image = _clientImg
    End Sub

#Region "Layout"

    ''' <summary>
    ''' Gives every SpinEdit held directly in ClientLayout.Items decimal input and a two-decimal
    ''' display. For example, 5 shows as "5.00" and 1234.5 as "1234.50".
    ''' </summary>
    Private Sub SetNumericFieldsDecimalPlaces()
        For Each item As BaseLayoutItem In ClientLayout.Items
            If TypeOf item Is LayoutControlItem AndAlso TypeOf DirectCast(item, LayoutControlItem).Control Is SpinEdit Then
                With DirectCast(DirectCast(item, LayoutControlItem).Control, SpinEdit)
                    .Properties.IsFloatValue = True
                    .Properties.DisplayFormat.FormatType = FormatType.Numeric
                    .Properties.DisplayFormat.FormatString = "#0.00"
                End With
            End If
        Next
    End Sub

#End Region

#Region "ScreenItems Interface"

#Region "Personal Details"

#Region "Reason For Referral"

    ''' <summary>
    ''' Only the editor's button at index 1 reloads the lookup lists through the presenter.
    ''' </summary>
    Private Sub ReferralReasonLookup_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ReferralReasonLookup.ButtonClick
        If e.Button.Index = 1 Then
            presenter.ReloadLookups()
        End If
    End Sub

    ''' <summary>
    ''' Runs when typed text matches no list entry. If the user agrees, a new ReferralReason is
    ''' created in the lookups unit of work, added to the bound list and committed via
    ''' UpdateLookups. e.Handled is set whether the user agrees or not, and empty text leaves it
    ''' unset.
    ''' </summary>
    Private Sub ReferralReasonLookup_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles ReferralReasonLookup.ProcessNewValue
        If Not e.DisplayValue.ToString = "" Then
            If XtraMessageBox.Show(String.Format("Do you want to add the value '{0}' to the database?", e.DisplayValue), "Add value", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim item As New Data.ReferralReason(presenter.LookupsUOW)
                item.ReferralReason_ = e.DisplayValue.ToString()
                ReferralReasonList.Add(item)
                presenter.UpdateLookups()
            End If
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Same add-new-value flow for supplements; it is wired to ddSupplements1.
    ''' </summary>
    Private Sub ddSupplements_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles ddSupplements1.ProcessNewValue
        If Not e.DisplayValue.ToString = "" Then
            If XtraMessageBox.Show(String.Format("Do you want to add the value '{0}' to the database?", e.DisplayValue), "Add value", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim item As New Data.Supplements(presenter.LookupsUOW)
                item.SupplementDescription = e.DisplayValue.ToString()
                SupplementList.Add(item)
                presenter.UpdateLookups()
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub ddMedication_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles ddMedication.ProcessNewValue
        ' This handler alone also checks for a null display value before calling ToString.
        If e.DisplayValue IsNot Nothing AndAlso Not e.DisplayValue.ToString = "" Then
            If XtraMessageBox.Show(String.Format("Do you want to add the value '{0}' to the database?", e.DisplayValue), "Add value", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim item As New Data.Medications(presenter.LookupsUOW)
                item.Medication = e.DisplayValue.ToString()
                MedicationsList.Add(item)
                presenter.UpdateLookups()
            End If
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same add-new-value flow for medical conditions; it is wired to ddMedicalConditions1.
    ''' </summary>
    Private Sub ddMedicalConditions_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles ddMedicalConditions1.ProcessNewValue
        If Not e.DisplayValue.ToString = "" Then
            If XtraMessageBox.Show(String.Format("Do you want to add the value '{0}' to the database?", e.DisplayValue), "Add value", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim item As New Data.MedicalConditions(presenter.LookupsUOW)
                item.MedicalConditionDescription = e.DisplayValue.ToString()
                MedicalConditionList.Add(item)
                presenter.UpdateLookups()
            End If
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same add-new-value flow, creating an Occupations item.
    ''' </summary>
    Private Sub OccupationGUIDLookUpEdit_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles OccupationGUIDLookUpEdit.ProcessNewValue
        If Not e.DisplayValue.ToString = "" Then
            If XtraMessageBox.Show(String.Format("Do you want to add the value '{0}' to the database?", e.DisplayValue), "Add value", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim item As New Data.Occupations(presenter.LookupsUOW)
                item.Occupation = e.DisplayValue.ToString()
                OccupationsList.Add(item)
                presenter.UpdateLookups()
            End If
            e.Handled = True
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Same add-new-value flow, creating a PaymentTypes item.
    ''' </summary>
    Private Sub PaymentTypeIDLookUpEdit_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles PaymentTypeIDLookUpEdit.ProcessNewValue
        If Not e.DisplayValue.ToString = "" Then
            If XtraMessageBox.Show(String.Format("Do you want to add the value '{0}' to the database?", e.DisplayValue), "Add value", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim item As New Data.PaymentTypes(presenter.LookupsUOW)
                item.PaymentType = e.DisplayValue.ToString()
                PaymentTypeList.Add(item)
                presenter.UpdateLookups()
            End If
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same add-new-value flow, creating an Ethnicity item.
    ''' </summary>
    Private Sub EthnicityLookupEdit_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles EthnicityLookUpEdit.ProcessNewValue
        If Not e.DisplayValue.ToString = "" Then
            If XtraMessageBox.Show(String.Format("Do you want to add the value '{0}' to the database?", e.DisplayValue), "Add value", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim item As New Data.Ethnicity(presenter.LookupsUOW)
                item.Ethnicity_ = e.DisplayValue.ToString()
                EthnicityList.Add(item)
                presenter.UpdateLookups()
            End If
            e.Handled = True
        End If
    End Sub

#Region "Centrelink"

    ''' <summary>
    ''' Same add-new-value flow, creating a BenefitType item.
    ''' </summary>
    Private Sub BenefitTypeLookup_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles BenefitTypeLookup.ProcessNewValue
        If Not e.DisplayValue.ToString = "" Then
            If XtraMessageBox.Show(String.Format("Do you want to add the value '{0}' to the database?", e.DisplayValue), "Add value", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim item As New Data.BenefitType(presenter.LookupsUOW)
                item.BenefitType_ = e.DisplayValue.ToString()
                BenefitTypeList.Add(item)
                presenter.UpdateLookups()
            End If
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same add-new-value flow, creating a HealthFund item.
    ''' </summary>
    Private Sub HealthFundIDLookUpEdit_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles HealthFundIDLookUpEdit.ProcessNewValue
        If Not e.DisplayValue.ToString = "" Then
            If XtraMessageBox.Show(String.Format("Do you want to add the value '{0}' to the database?", e.DisplayValue), "Add value", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim item As New Data.HealthFund(presenter.LookupsUOW)
                item.HealthFund_ = e.DisplayValue.ToString()
                HealthFundList.Add(item)
                presenter.UpdateLookups()
            End If
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same add-new-value flow, creating an InsuranceType item.
    ''' </summary>
    Private Sub InsuranceTypeLookupEdit_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles InsuranceTypeLookupEdit.ProcessNewValue
        If Not e.DisplayValue.ToString = "" Then
            If XtraMessageBox.Show(String.Format("Do you want to add the value '{0}' to the database?", e.DisplayValue), "Add value", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim item As New Data.InsuranceType(presenter.LookupsUOW)
                item.InsuranceType_ = e.DisplayValue.ToString()
                InsuranceTypeList.Add(item)
                presenter.UpdateLookups()
            End If
            e.Handled = True
        End If
    End Sub
#End Region


#End Region

    ''' <summary>
    ''' Binds the contact type dropdown so it shows the ContactType text and stores ContactTypeID.
    ''' Member names come from the Fields metadata rather than literal strings.
    ''' </summary>
    Public WriteOnly Property ContactTypesList As XPCollection(Of Data.ContactTypes) Implements IClient.ContactTypesList
        Set(value As XPCollection(Of Data.ContactTypes))
            With ddContactType
                .DataSource = value
                .DisplayMember = Data.ContactTypes.Fields.ContactType.PropertyName
                .ValueMember = Data.ContactTypes.Fields.ContactTypeID.PropertyName
                .ShowHeader = False
            End With
        End Set
    End Property

#Region "Referrals"

    ''' <summary>
    ''' The referrer editor's button at index 1 asks the presenter to refresh the referrers.
    ''' </summary>
    Private Sub ReferrerIDLookupEdit_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ReferrerID1LookupEdit.ButtonClick
        If e.Button.Index = 1 Then
            presenter.UpdateReferrers()
        End If
    End Sub

    ''' <summary>
    ''' Setting Handled after DeleteReferral keeps the grid from also acting on the Delete key
    ''' itself.
    ''' </summary>
    Private Sub gvReferral2_KeyDown(sender As Object, e As KeyEventArgs) Handles gvReferral2.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteReferral()
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' When a saved grid layout needs upgrading, the default referrals layout stream is restored
    ''' instead. Position is reset to 0 because the stream may already have been read to its end.
    ''' </summary>
    Private Sub gvReferral_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles gvReferral2.LayoutUpgrade
        If Not IsNothing(_defaultReferralsLayout) Then
            _defaultReferralsLayout.Position = 0
            gvReferral2.RestoreLayoutFromStream(_defaultReferralsLayout)
        End If
    End Sub

#End Region

#Region "Insurance"

    ''' <summary>
    ''' Binds the third-party billing lookup to the given clients. Names are shown last-first or
    ''' first-last according to the ClientNameLastFirst setting.
    ''' </summary>
    Public WriteOnly Property ThirdPartyList As XPCollection(Of Data.Client) Implements IClient.ThirdPartyList
        Set(value As XPCollection(Of Data.Client))
            With ThirdPartyBillLookupEdit.Properties
                .DataSource = value
                .ValueMember = Data.Client.Fields.ClientGUID.PropertyName
                If My.MyApplication.MPS.ClientNameLastFirst Then
                    .DisplayMember = Data.Client.Fields.ClientLastFirstName.PropertyName
                Else
                    .DisplayMember = Data.Client.Fields.ClientFirstLastName.PropertyName
                End If
                .ShowHeader = False
            End With

            With ddReferredByClient.Properties
                ' The referred-by list ignores the given collection and loads its own in a new
                ' UnitOfWork. The two ? placeholders are filled in order, so the list holds
                ' current clients other than this client, sorted by first-last name.
                Dim realityFilter = New XPCollection(Of Data.Client)(New UnitOfWork, CriteriaOperator.Parse("[ClientEntryTypeID] = ? AND (NOT ClientGUID = ?)", Data.CEntryType.CurrentClient, Me.ClientGUID), New SortProperty(Data.Client.Fields.ClientFirstLastName.PropertyName, DB.SortingDirection.Ascending))

                .DataSource = realityFilter
                .ValueMember = Data.Client.Fields.ClientGUID.PropertyName
                .DisplayMember = Data.Client.Fields.ClientFirstLastName.PropertyName

                ' Only the first-last name column is shown in the dropdown.
                .Columns.Clear()
                .Columns.Add(New LookUpColumnInfo(Data.Client.Fields.ClientFirstLastName.PropertyName))

                .ShowHeader = False

            End With
        End Set
    End Property

    ''' <summary>
    ''' Delete clears the third-party payer by setting DBNull.Value, so the field is left with no
    ''' value.
    ''' </summary>
    Private Sub ThirdPartyBillLookupEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ThirdPartyBillLookupEdit.KeyDown
        If e.KeyCode = Keys.Delete Then ThirdPartyBillLookupEdit.EditValue = DBNull.Value
    End Sub

    ''' <summary>
    ''' Delete clears the payment type to DBNull in the same way.
    ''' </summary>
    Private Sub PaymentTypeIDLookUpEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PaymentTypeIDLookUpEdit.KeyDown
        If e.KeyCode = Keys.Delete Then PaymentTypeIDLookUpEdit.EditValue = DBNull.Value
    End Sub

#End Region

#Region "Diversity"

    ''' <summary>
    ''' Delete clears the ethnicity to DBNull.
    ''' </summary>
    Private Sub EthnicityLookUpEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EthnicityLookUpEdit.KeyDown
        If e.KeyCode = Keys.Delete Then EthnicityLookUpEdit.EditValue = DBNull.Value
    End Sub

#End Region

    ''' <summary>
    ''' Delete clears the benefit type to DBNull.
    ''' </summary>
    Private Sub BenefitTypeLookup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BenefitTypeLookup.KeyDown
        If e.KeyCode = Keys.Delete Then BenefitTypeLookup.EditValue = DBNull.Value
    End Sub

    ''' <summary>
    ''' Delete clears the health fund to DBNull.
    ''' </summary>
    Private Sub HealthFundIDLookUpEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HealthFundIDLookUpEdit.KeyDown
        If e.KeyCode = Keys.Delete Then HealthFundIDLookUpEdit.EditValue = DBNull.Value
    End Sub

#End Region

End Class
End Namespace
