' Connects an options page to client-related preferences held in the application settings object
' (MPS) and to client ID options stored as database option values. LoadSettings fills the editors,
' enables buttons by permission and layout source, and builds an ID preview; SaveSettings writes
' everything back, and ApplyChanges runs SaveSettings. Client IDs are built from a format string,
' a digit count and a running number. The bulk ID and SLK actions query clients lacking a value,
' compute candidates against clients that already have one, and hand the list to a modal dialog.
' Layout buttons check privileges and ask an open ClientForm to reset or reload its layout.
Imports CalteBex
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports vellaLix.MPPresenter
Imports vellaLix.Data

Namespace vellaLix.UI
''' <summary>
''' Options page whose state lives in MPS and database options; the controls only hold values
''' between LoadSettings and SaveSettings.
''' </summary>
Public Class Options_ClientDetails
    Implements IOptionsBase

#Region "Interface Implementation"
    ''' <summary>
    ''' Copies stored preferences into the editors. The three client ID fields must be filled before
    ''' UpdateClientIDPreview runs, because the preview reads all three.
    ''' </summary>
    Public Sub LoadSettings() Implements IOptionsBase.LoadSettings
        With My.MyApplication.MPS
            chkLastFirstName.EditValue = .ClientNameLastFirst
            chkIncludeInactiveClientsInClientList.EditValue = .IncludeInactiveClientsInClientList

            btnBodyChart.EditValue = .DefaultBodyChart
            chkShowBodyChart.EditValue = .ShowBodyChart
            chkShowClientDetailsOnStart.EditValue = .ShowClientDetailsOnStartup
            chkShowClientImage.EditValue = .ShowClientImages
            txtDateTimeInsertionTemplate.EditValue = .ClientNotesDateTimeInsertion
            rgrpLayoutSource.EditValue = .UsePersonalClientLayout

            ' Settings dependent on Permissions in user to use fucntionality
            sbGenerateSLK.Enabled = PermissionsManager.HasPermission(PermissionsManager.PrivilegeEnum.GenerateClientSLK)
            sbAllocateClientIDs.Enabled = PermissionsManager.HasPermission(PermissionsManager.PrivilegeEnum.GenerateClienntID)
            ' UsePersonalClientLayout 1 enables reset and restore, and 0 enables saving the shared
            ' practice layout; any other value disables all three buttons.
            btnResetLayoutToDefault.Enabled = (My.MyApplication.MPS.UsePersonalClientLayout = 1)
            btnRestoreLayoutFromFile.Enabled = (My.MyApplication.MPS.UsePersonalClientLayout = 1)
            btnSavePracticeLayout.Enabled = (My.MyApplication.MPS.UsePersonalClientLayout = 0)

            ' Runs before the three ID option reads below.
            ApplicationEnums.CheckDefaultIDGenerationOptions()
            teFormat.Text = Config.getDBOptionValue("ClientIDFormat", "")
            seDigits.Text = Config.getDBOptionValue("ClientIDNumberLength", "")
            teLastClientIDNumber.Text = Config.getDBOptionValue("LastGeneratedClientID", "")

            ' Setting each ID field above also raises OnClientIDParameterChanged, so partial
            ' previews are attempted while fields are half filled; this final call builds the
            ' preview from all three values.
            UpdateClientIDPreview()

            ' The option is stored as text such as "True"; a missing option defaults to "False"
            ' and CBool turns it into a Boolean.
            chkAllowMultipleCurrentReferrals.EditValue = CBool(Config.getDBOptionValue("AllowMultipleCurrentReferrals", "False"))
        End With
    End Sub

    ''' <summary>
    ''' Writes editor values back to MPS, then stores the ID options as text.
    ''' AllowMultipleCurrentReferrals is written to both MPS and the database option, but
    ''' LoadSettings reads only the database option.
    ''' </summary>
    Public Sub SaveSettings() Implements IOptionsBase.SaveSettings
        With My.MyApplication.MPS
            .ClientNameLastFirst = chkLastFirstName.EditValue
            .IncludeInactiveClientsInClientList = chkIncludeInactiveClientsInClientList.EditValue

            .DefaultBodyChart = btnBodyChart.EditValue
            .ShowBodyChart = chkShowBodyChart.EditValue
            .ShowClientDetailsOnStartup = chkShowClientDetailsOnStart.EditValue
            .ShowClientImages = chkShowClientImage.EditValue
            .ClientNotesDateTimeInsertion = txtDateTimeInsertionTemplate.EditValue
            .UsePersonalClientLayout = rgrpLayoutSource.EditValue()
            .AllowMultipleCurrentReferrals = chkAllowMultipleCurrentReferrals.EditValue

            Config.setDBOptionValue("ClientIDFormat", String.Format("{0}", teFormat.Text))
            Config.setDBOptionValue("ClientIDNumberLength", String.Format("{0}", seDigits.Text))
            Config.setDBOptionValue("LastGeneratedClientID", String.Format("{0}", teLastClientIDNumber.Text))
            Config.setDBOptionValue("AllowMultipleCurrentReferrals", String.Format("{0}", chkAllowMultipleCurrentReferrals.EditValue.ToString))
        End With
    End Sub

    ''' <summary>
    ''' Delegates entirely to SaveSettings.
    ''' </summary>
    Public Function ApplyChanges() As Boolean Implements IOptionsBase.ApplyChanges
        SaveSettings()
    End Function
#End Region

#Region "Client Layout Options"
    ''' <summary>
    ''' Attached only while the page has focus (see Enter/Leave), so this handler runs for user
    ''' changes made while the page is active.
    ''' </summary>
    Private Sub rgrpLayoutSource_EditValueChanged(sender As Object, e As EventArgs)
        ' Saving a shared practice layout is only offered when the layout source is 0.
        btnSavePracticeLayout.Enabled = (CInt(rgrpLayoutSource.EditValue) = 0)
        XtraMessageBox.Show("Please restart Jallevio Allied for your Client Details Layout selection to take effect", "Restart required", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnSavePracticeLayout_Click(sender As Object, e As EventArgs) Handles btnSavePracticeLayout.Click
        Dim OutFile As String
        Dim SaveOK As Boolean

        ' Saving the shared layout needs a separate authorisation dialog for
        ' ModifySharedClientDetailsLayout; any result other than OK cancels.
        Dim frmAuth As New OptionsAdminAuthorise(PermissionsManager.PrivilegeEnum.ModifySharedClientDetailsLayout)
        SaveOK = (frmAuth.ShowDialog = System.Windows.Forms.DialogResult.OK)
        If SaveOK Then
            OutFile = ClientLayoutHelper.SavePracticeLayoutToFileSystem()
            ' A non-zero length counts as True; an empty path shows no message.
            If OutFile.Length Then
                XtraMessageBox.Show("Layout saved to Network location" & vbCrLf & OutFile, "Layout Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub
#End Region

#Region " Event Wiring "

    ''' <summary>
    ''' Wiring and unwiring the layout-source handler on Enter and Leave keeps the restart prompt
    ''' tied to changes made while the page is active.
    ''' </summary>
    Private Sub Options_ClientDetails_Enter(sender As Object, e As EventArgs) Handles Me.Enter
        AddHandler rgrpLayoutSource.EditValueChanged, AddressOf rgrpLayoutSource_EditValueChanged
    End Sub

    Private Sub Options_ClientDetails_Leave(sender As Object, e As EventArgs) Handles Me.Leave
        RemoveHandler rgrpLayoutSource.EditValueChanged, AddressOf rgrpLayoutSource_EditValueChanged
    End Sub

#End Region

#Region " Client ID Management "

    ''' <summary>
    ''' Any change to format, digit count or last number rebuilds the preview.
    ''' </summary>
    Private Sub OnClientIDParameterChanged(sender As Object, e As System.EventArgs) Handles teFormat.EditValueChanged, teLastClientIDNumber.EditValueChanged, seDigits.EditValueChanged
        UpdateClientIDPreview()
    End Sub

    Private Sub teFormat_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles teFormat.Validating
        ' Checks the format text when the editor loses focus, reporting through
        ' OptionsErrorProvider.
        Validate_NotContainsRule(teFormat, OptionsErrorProvider)
    End Sub

    ''' <summary>
    ''' Any exception from empty or non-numeric fields or a bad format leaves the preview text
    ''' unchanged instead of raising.
    ''' </summary>
    Private Sub UpdateClientIDPreview()
        Try
            tePreview.Text = FormatClientID(teLastClientIDNumber.Text)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a numeric mask of N zeros, pads the number with it, then inserts it into the format
    ''' text. Example: digits "5" gives mask "00000", LastID "42" gives "00042", and format "C{0}"
    ''' gives "C00042". A format without {0} drops the number.
    ''' </summary>
    Private Function FormatClientID(ByVal LastID As String) As String
        Return String.Format(teFormat.Text, String.Format("{0:" + "0".PadLeft(CInt(seDigits.Text), "0"c) + "}", CInt(LastID)))
    End Function

    ''' <summary>
    ''' Gives each client of entry type 1 or 3 with an empty or null FriendlyClientID the next
    ''' unused formatted ID. Numbering starts at the stored last number itself. Example: last 42
    ''' with C00042 and C00043 already assigned gives the first client C00044 and the next starts at
    ''' 45.
    ''' </summary>
    Private Sub sbAllocateClientIDs_Click(sender As Object, e As EventArgs) Handles sbAllocateClientIDs.Click
        MainForm.ShowNewWaitDialog("Generating ID's ...")

        Dim db As New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer)
        Dim f As New AllocateClientIDForm(db)
        ' The trailing parameters pair with IsNull, so this selects clients whose ID is empty or
        ' null, and the next query selects those with a non-empty, non-null ID.
        Dim clientList As DevExpress.Xpo.XPCollection(Of Client) = New DevExpress.Xpo.XPCollection(Of Client)(db, DevExpress.Data.Filtering.CriteriaOperator.Parse("(ClientEntryTypeID = 1 OR ClientEntryTypeID = 3) AND (FriendlyClientID = ? OR IsNull(FriendlyClientID) = ?)", String.Empty, True))
        Dim assignedClientList As DevExpress.Xpo.XPCollection(Of Client) = New DevExpress.Xpo.XPCollection(Of Client)(db, DevExpress.Data.Filtering.CriteriaOperator.Parse("(ClientEntryTypeID = 1 OR ClientEntryTypeID = 3) AND (FriendlyClientID <> ? OR IsNull(FriendlyClientID) = ?)", String.Empty, False))
        ' The last-number field must hold a whole number here, or Convert.ToInt64 throws.
        Dim newLastNumber As Long = Convert.ToInt64(teLastClientIDNumber.Text)
        f.OrignalLastNumber = newLastNumber

        f.AllocatedClientList = New List(Of AllocateClientIDForm.AllocatedClient)
        Dim newClientID = ""
        For Each client As Client In clientList
            Dim newAllocatedClient As New AllocateClientIDForm.AllocatedClient
            newAllocatedClient.ClientGUID = client.ClientGUID.ToString
            newAllocatedClient.Name = client.ClientFirstLastName
            newClientID = FormatClientID(newLastNumber.ToString)
            If IsIDAlreadyTaken(newClientID, assignedClientList) Then
                ' Skips forward until the formatted ID matches no existing trimmed
                ' FriendlyClientID.
                While IsIDAlreadyTaken(newClientID, assignedClientList)
                    newLastNumber = newLastNumber + 1
                    newClientID = FormatClientID(newLastNumber.ToString)
                End While
            End If
            newAllocatedClient.NewClientID = newClientID
            newAllocatedClient.IsProcessed = False
            f.AllocatedClientList.Add(newAllocatedClient)

            ' IDs given in this batch are not in assignedClientList; advancing the counter after
            ' each allocation keeps them from repeating.
            newLastNumber += 1
        Next

        ' The wait dialog closes before the modal allocation dialog opens, so it does not sit over
        ' it.
        MainForm.HideNewWaitDialog()
        f.ShowDialog()

        ' Reloads the stored last number after the dialog closes, so the field shows the database
        ' value rather than the local counter.
        teLastClientIDNumber.Text = Config.getDBOptionValue("LastGeneratedClientID", "")
        UpdateClientIDPreview()
    End Sub

    ''' <summary>
    ''' Builds SLK candidates for clients of entry type 1 with an empty or null SLK. Unlike IDs, a
    ''' duplicate SLK is not renumbered: it is prefixed "ERROR-", remarked and marked invalid for
    ''' the dialog to show.
    ''' </summary>
    Private Sub sbGenerateSLK_Click(sender As Object, e As EventArgs) Handles sbGenerateSLK.Click
        MainForm.ShowNewWaitDialog("Generating SLK's ...")
        Dim db As New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer)
        Dim f As New AllocateClientSLKForm(db)
        Dim clientList As DevExpress.Xpo.XPCollection(Of Client) = New DevExpress.Xpo.XPCollection(Of Client)(db, DevExpress.Data.Filtering.CriteriaOperator.Parse("(ClientEntryTypeID = 1) AND (SLK = ? OR IsNull(SLK) = ?)", String.Empty, True))
        Dim assignedClientList As DevExpress.Xpo.XPCollection(Of Client) = New DevExpress.Xpo.XPCollection(Of Client)(db, DevExpress.Data.Filtering.CriteriaOperator.Parse("(ClientEntryTypeID = 1) AND (SLK <> ? OR IsNull(SLK) = ?)", String.Empty, False))
        f.AllocatedClientSLKList = New List(Of AllocatedClientSLK)

        Dim newClientSLK = ""
        For Each client As Client In clientList
            Dim newAllocatedClientSLK As New AllocatedClientSLK
            newAllocatedClientSLK.ClientGUID = client.ClientGUID.ToString
            newAllocatedClientSLK.FirstName = client.FirstName
            newAllocatedClientSLK.LastName = client.LastName
            newAllocatedClientSLK.BirthDate = client.DateOfBirth
            newAllocatedClientSLK.Gender = client.Gender
            ' Computed only after name, birth date and gender are set on the item.
            newClientSLK = newAllocatedClientSLK.GenerateClientSLK
            ' Duplicates are checked only against clients already holding an SLK, not against
            ' other candidates in this batch.
            If IsSLKAlreadyTaken(newClientSLK, assignedClientList) Then
                newClientSLK = "ERROR-" & newClientSLK
                newAllocatedClientSLK.Remarks = "*Duplicate Client"
                newAllocatedClientSLK.IsValid = False
            End If
            newAllocatedClientSLK.NewClientSLK = newClientSLK
            newAllocatedClientSLK.IsProcessed = False
            f.AllocatedClientSLKList.Add(newAllocatedClientSLK)
        Next
        MainForm.HideNewWaitDialog()
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Linear scan comparing trimmed values with String.Equals, which is case-sensitive. Each call
    ''' walks the whole collection, so bulk allocation costs clients times assigned clients.
    ''' </summary>
    Private Function IsIDAlreadyTaken(ByVal NewID As String, ByVal ListWithID As DevExpress.Xpo.XPCollection(Of Client)) As Boolean
        For Each existingClient As Client In ListWithID
            If existingClient.FriendlyClientID.Trim.Equals(NewID.Trim) Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Same trimmed, case-sensitive linear scan as IsIDAlreadyTaken, over existing SLK values.
    ''' </summary>
    Private Function IsSLKAlreadyTaken(ByVal NewSLK As String, ByVal ListWithSLK As DevExpress.Xpo.XPCollection(Of Client)) As Boolean
        For Each existingClient As Client In ListWithSLK
            If existingClient.SLK.Trim.Equals(NewSLK.Trim) Then
                Return True
            End If
        Next
        Return False
    End Function

#End Region

#Region "Client Details Settings"
    ''' <summary>
    ''' Picks the default body chart image. On OK it writes the path and its folder straight into
    ''' MPS, so the choice takes effect even before SaveSettings runs.
    ''' </summary>
    Private Sub btnBodyChart_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnBodyChart.ButtonClick
        Using dlg As New OpenFileDialog
            With dlg
                .Multiselect = False
                .FileName = CType(sender, DevExpress.XtraEditors.ButtonEdit).Text
                If Not String.IsNullOrEmpty(.FileName) Then
                    ' Opens the dialog in the current file's folder, which is only possible when a
                    ' path is already set.
                    .InitialDirectory = My.Computer.FileSystem.GetFileInfo(.FileName).DirectoryName
                End If
                .Filter = "Image files (*.PNG;*.JPG;*.GIF;*.BMP)|*.PNG;*.JPG;*.GIF;*.BMP"
                .Title = "Please select a file..."
                .SupportMultiDottedExtensions = False
                .ShowReadOnly = False
                .ShowHelp = False

                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    CType(sender, DevExpress.XtraEditors.ButtonEdit).EditValue = .FileName
                    My.MyApplication.MPS.DefaultBodyChart = .FileName
                    My.MyApplication.MPS.BodyChartFolder = My.Computer.FileSystem.GetFileInfo(.FileName).DirectoryName
                End If
            End With
        End Using

    End Sub

    ''' <summary>
    ''' Checks the privilege first, then asks for confirmation. The reset only reaches the layout of
    ''' an open form named "ClientForm"; with none open, confirming does nothing.
    ''' </summary>
    Private Sub btnResetLayoutToDefault_Click(sender As Object, e As EventArgs) Handles btnResetLayoutToDefault.Click
        If Not PermissionsManager.HasPermission(PermissionsManager.PrivilegeEnum.ModifySharedClientDetailsLayout) Then
            XtraMessageBox.Show("Sorry, you are not allowed to modify the current Client Details layout." & vbCrLf & vbCrLf & _
                                "Please contact your administrator for assistance.", "Access denied", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If (XtraMessageBox.Show("This will reset your Client Details layout back to the original layout." & vbCrLf & vbCrLf & _
                                "ALL CUSTOMISATIONS MADE SINCE THEN WILL BE LOST" & vbCrLf & vbCrLf & _
                                "Do you wish to continue and lose any Customisations you may have made?", _
                    "Restore Layout To Original", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
            If Not IsNothing(My.Application.OpenForms("ClientForm")) Then
                CType(My.Application.OpenForms("ClientForm"), ClientForm).cControl.ResetLayout()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Restores the client details layout from a chosen XML file after the same privilege check as
    ''' reset.
    ''' </summary>
    Private Sub btnRestoreLayoutFromFile_Click(sender As Object, e As EventArgs) Handles btnRestoreLayoutFromFile.Click
        If Not PermissionsManager.HasPermission(PermissionsManager.PrivilegeEnum.ModifySharedClientDetailsLayout) Then
            XtraMessageBox.Show("Sorry, you are not allowed to modify the current Client Details layout." & vbCrLf & vbCrLf & _
                                "Please contact your administrator for assistance.", "Access denied", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim dlg As New OpenFileDialog

        With dlg
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            .Multiselect = False
            .FileName = ""
            .Filter = "Client Details Layout files (*.XML)|*.XML"
            .Title = "Please select a file..."
            .SupportMultiDottedExtensions = False
            .ShowReadOnly = False
            .ShowHelp = False

            If .ShowDialog = Windows.Forms.DialogResult.OK And .FileName <> "" Then
                ' The layout file is overwritten as soon as a file is chosen, before the
                ' confirmation below; answering No only skips reloading the open ClientForm.
                ClientLayoutHelper.OverwriteLayoutFile(.FileName)
                dlg = Nothing
                If (XtraMessageBox.Show("This will reset your Client Details layout back to the layout in this file." & vbCrLf & vbCrLf & _
                                        "ALL CUSTOMISATIONS MADE SINCE THIS FILE WAS SAVED WILL BE LOST" & vbCrLf & vbCrLf & _
                                        "Do you wish to continue and lose any Customisations you may have made?", _
                            "Restore Layout To Saved Version", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                    ' LoadLayout on the open form picks up the file just overwritten.
                    If Not IsNothing(My.Application.OpenForms("ClientForm")) Then
                        CType(My.Application.OpenForms("ClientForm"), ClientForm).cControl.LoadLayout()
                    End If
                End If
            End If
        End With
    End Sub
#End Region
End Class
End Namespace
