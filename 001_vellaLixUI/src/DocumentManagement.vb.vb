Namespace vellaLix.UI
''' <summary>
''' Opens client documents and shared resource files, trying local storage before network storage.
''' Also copies resources into a client folder and logs the copy.
''' </summary>
Module DocumentManagement

#Region "Enums"

    Public Enum TypeOfFileToOpen
        Document
        Resource
    End Enum

#End Region

#Region "Properties"

    ''' <summary>
    ''' Falls back to My Documents when no value is stored. SelectFileForTask updates the value
    ''' after each pick.
    ''' </summary>
    Public ReadOnly Property LastUsedFolder() As String
        Get
            Dim strLastUsed As String
            strLastUsed = CalteBex.Config.GetRegistryValue("LastUsedFolder")
            If String.IsNullOrEmpty(strLastUsed) Then
                Return My.Computer.FileSystem.SpecialDirectories.MyDocuments
            Else
                Return strLastUsed
            End If

        End Get
    End Property

#End Region

#Region "Document Open"

    ''' <summary>
    ''' Guid.Empty gives "&lt;storage&gt;\Resources", the shared folder. A client gives
    ''' "&lt;storage&gt;\&lt;guid&gt;\Resources". Any LocalOrRemote value other than "Remote" uses
    ''' local storage.
    ''' </summary>
    Public Function GetResourceFolder(ClientGUID As Guid, LocalOrRemote As String) As String
        Select Case LocalOrRemote
            Case "Remote"
                If Guid.Empty.Equals(ClientGUID) OrElse (IsNothing(ClientGUID)) Then
                    Return String.Format("{0}\{1}", CalteBex.Config.getDocumentStorageNetwork(), "Resources")
                Else
                    Return String.Format("{0}\{1}\{2}", CalteBex.Config.getDocumentStorageNetwork(), ClientGUID, "Resources")
                End If
            Case Else
                If Guid.Empty.Equals(ClientGUID) OrElse (IsNothing(ClientGUID)) Then
                    Return String.Format("{0}\{1}", CalteBex.Config.getDocumentStorageLocal(), "Resources")
                Else
                    Return String.Format("{0}\{1}\{2}", CalteBex.Config.getDocumentStorageLocal(), ClientGUID, "Resources")
                End If
        End Select

    End Function

    Public Sub OpenEditDocument(ByVal FilePath As String, ClientGUID As Guid)
        Try
            ' An empty or Nothing path is ignored without a message. Errors are shown in a message
            ' box rather than thrown.
            If Not String.IsNullOrEmpty(FilePath) Then
                OpenDocument(TypeOfFileToOpen.Document, FilePath, ClientGUID)
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Error opening file" & vbNewLine & "Error msg: " & ex.Message, "Unable to open file", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Function OpenEditResource(ByVal FilePath As String, ClientGUID As Guid) As Boolean
        Try
            If Not String.IsNullOrEmpty(FilePath) Then
                ' Resources must pass PermittedToRun(3011, False) before opening. Documents skip
                ' this check.
                If Not MainForm.PermittedToRun(3011, False) Then
                    Return False
                End If
                Return OpenDocument(TypeOfFileToOpen.Resource, FilePath, ClientGUID)
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Error opening file" & vbNewLine & "Error msg: " & ex.Message, "Unable to open file", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' A document path is appended to the storage root with no separator, so it needs its own
    ''' leading backslash, e.g. "\Letters\a.docx". For a resource only the file name is used, looked
    ''' up in the client's local then remote resource folder.
    ''' </summary>
    Private Function OpenDocument(type As TypeOfFileToOpen, strDocLocation As String, ClientGUID As Guid) As Boolean

        Dim LocationToCheck As String
        Dim strFileName As String = CalteBex.Config.getDocumentStorageLocal()
        If type = TypeOfFileToOpen.Resource Then
            strFileName = GetResourceFolder(ClientGUID, "Local")
            LocationToCheck = System.IO.Path.Combine(strFileName, IO.Path.GetFileName(strDocLocation))
        Else
            LocationToCheck = strFileName + strDocLocation
        End If

        If Not System.IO.File.Exists(LocationToCheck) Then
            'file not found in local document folder - check Network folder- if online.
            If My.Application.Online Then

                Select Case type
                    Case TypeOfFileToOpen.Document
                        strFileName = CalteBex.Config.getDocumentStorageNetwork()
                    Case TypeOfFileToOpen.Resource
                        strFileName = GetResourceFolder(ClientGUID, "Remote")
                End Select

            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("File not found in the document location specified in Options > Documents" & vbNewLine & "Currently not connected to your Network Shared folder so cannot check there.", "Error retrieving file", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
            If type = TypeOfFileToOpen.Resource Then
                LocationToCheck = System.IO.Path.Combine(strFileName, IO.Path.GetFileName(strDocLocation))
            Else
                LocationToCheck = strFileName + strDocLocation
            End If

            If Not System.IO.File.Exists(LocationToCheck) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("File not found in either the Local or Network document locations specified in Options > Documents", "Error retrieving file", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return False
            End If
        End If

        Try
            Dim strExt As String
            ' The extension is lower-cased so ".DOCX" and ".docx" take the same branch.
            strExt = My.Computer.FileSystem.GetFileInfo(LocationToCheck).Extension.ToLower
            Select Case strExt
                Case ".doc", ".docx", ".txt", ".rtf"
                    ' With My.Settings.MPLiveHosted set, the file always loads in MainForm without
                    ' a prompt.
                    If My.Settings.MPLiveHosted Then
                        ' Relies on an open form named "MainForm". Without it the call fails and
                        ' ends in the Catch below.
                        CType(My.Application.OpenForms("MainForm"), MainForm).LoadLetter(LocationToCheck, ClientGUID)
                    Else
                        Select Case DevExpress.XtraEditors.XtraMessageBox.Show("Yes = Open file in the Jallevio Allied Letter Editor" & vbNewLine & "No = Open file in Word" & vbNewLine & "Cancel - do not open file", "Open file in Jallevio Allied?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                            Case DialogResult.Yes
                                CType(My.Application.OpenForms("MainForm"), MainForm).LoadLetter(LocationToCheck, ClientGUID)
                            Case DialogResult.No
                                OpenDocumentExternally(LocationToCheck)
                            Case Else
                                Return False
                        End Select
                    End If

                Case ".pdf"
                    If My.Settings.MPLiveHosted Then
                        CType(My.Application.OpenForms("MainForm"), MainForm).LoadPDF(LocationToCheck, ClientGUID)
                    Else
                        Select Case DevExpress.XtraEditors.XtraMessageBox.Show("Yes = Open file in the Jallevio Allied PDF Viewer" & vbNewLine & "No = Open file in your External PDF Viewer" & vbNewLine & "Cancel - do not open file", "Open file in Jallevio Allied?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

                            Case DialogResult.Yes
                                CType(My.Application.OpenForms("MainForm"), MainForm).LoadPDF(LocationToCheck, ClientGUID)
                            Case DialogResult.No
                                OpenDocumentExternally(LocationToCheck)
                            Case Else
                                Return False 'do nothing if Cancel
                        End Select
                    End If
                ' Any other extension opens in the program associated with it.
                Case Else
                    OpenDocumentExternally(LocationToCheck)
            End Select
            Return True
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Error retrieving file", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Function

    Public Sub OpenDocumentExternally(_fileLocation As String)
        ' Process.Start with a file path uses the shell association for the extension. It throws
        ' when the file has no association.
        Process.Start(_fileLocation)
    End Sub

#End Region

#Region "File Maintenance"

    ''' <summary>
    ''' Opens a select file dialogue and allows user to find a file, which will be copied to the local resource folder.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectFileForTask() As String
        ' "NORESULT" is returned on cancel, so callers must test for this text rather than an
        ' empty string.
        Dim _result As String = "NORESULT"

        'no file copied yet so this file must be copied from the client

        Dim dlg As New OpenFileDialog()

        dlg.InitialDirectory = LastUsedFolder
        dlg.Multiselect = False
        dlg.FileName = ""
        dlg.Filter = "All files (*.*)|*.*"
        dlg.Title = "Please select a file..."
        dlg.SupportMultiDottedExtensions = False
        dlg.ShowReadOnly = False
        dlg.ShowHelp = False
        ' Only a confirmed pick updates LastUsedFolder, so cancelling keeps the previous start
        ' folder.
        If (dlg.ShowDialog() = DialogResult.OK) And (Not dlg.FileName = "") Then
            'File selected

            CalteBex.Config.SetRegistryValue("LastUsedFolder", My.Computer.FileSystem.GetFileInfo(dlg.FileName).DirectoryName)

            _result = dlg.FileName

        End If
        dlg = Nothing
        Return _result
    End Function

    ''' <summary>
    ''' Locally created file (generally from an Export Task) saved to the global "Resources" folder so can be shared between Clients.
    ''' </summary>
    ''' <param name="File"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CopyFileToResources(ByVal File As String) As Boolean

        Dim _success As Boolean = False
        ' Guid.Empty selects the shared local Resources folder, which is created on first use.
        Dim folder As String = GetResourceFolder(Guid.Empty, "Local")
        'check that Resources folder exists...if not, create it
        If Not System.IO.Directory.Exists(folder) Then
            System.IO.Directory.CreateDirectory(folder)
        End If

        'Check to see if file is already in the Resources folder. If yes- there is nothing to do. Just return True
        Dim fileName As String = System.IO.Path.GetFileName(File)
        Dim ExistingFile As String = System.IO.Path.Combine(folder, fileName)
        ' A file with the same name already present counts as success. It is neither compared nor
        ' overwritten.
        If My.Computer.FileSystem.FileExists(ExistingFile) Then Return True


        Try
            My.Computer.FileSystem.CopyFile(File, System.IO.Path.Combine(folder, My.Computer.FileSystem.GetName(File)))
            _success = True
            Return _success
        Catch ex As Exception
            ' Copy errors are shown in a message box and the function returns False.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "File cannot be copied", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return _success
        End Try

    End Function

    ''' <summary>
    ''' Resource files owned by Guid.Empty So can be copied for use by any ClientGUID. Once copied, there is a disconnect between the Resource file
    ''' and the new instance of it copied to the specific client.
    ''' </summary>
    ''' <param name="ClientGUID"></param>
    ''' <param name="File"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CopyResourceFileToClient(ByVal ClientGUID As Guid, ByVal File As String) As Boolean
        ' Copies a shared resource into the client's own resource folder, checks it by CRC32 and
        ' adds a contact record. If the client already has a file of that name, it returns True
        ' with no copy and no record.
        Dim _success As Boolean = False
        Dim folder As String = GetResourceFolder(ClientGUID, "Local")
        'check that Resources folder exists...if not, create it
        If Not System.IO.Directory.Exists(folder) Then
            System.IO.Directory.CreateDirectory(folder)
        End If

        'Check to see if file is already in the Resources folder. If yes- there is nothing to do. Just return True
        Dim fileName As String = System.IO.Path.GetFileName(File)
        Dim ExistingFile As String = System.IO.Path.Combine(folder, fileName)
        If My.Computer.FileSystem.FileExists(ExistingFile) Then Return True


        Try

            'Check if source file exists- Maybe Resources file has been moved through OP network...then should still be a copy of the file available...first in the server LocalClient Resource directory and second in the Client Remote Resources directory and be loaded.
            If Not My.Computer.FileSystem.FileExists(File) Then
                'try to load again but first from the LocalClient Resource folder and then from the Network Resource folder
                Dim localResourceFile As String = System.IO.Path.Combine(GetResourceFolder(Guid.Empty, "Local"), fileName)
                ' When the given path is missing, the file name is tried in the shared local
                ' folder, then the shared network folder. If neither has it, File keeps the
                ' missing path and the CRC or copy below throws into the Catch.
                If My.Computer.FileSystem.FileExists(localResourceFile) Then
                    File = localResourceFile
                Else
                    Dim NetworkResourceFile As String = System.IO.Path.Combine(GetResourceFolder(Guid.Empty, "Remote"), fileName)
                    If My.Computer.FileSystem.FileExists(NetworkResourceFile) Then
                        File = NetworkResourceFile
                    End If
                End If
            End If

            'Carry out the Copy
            Dim ResourceCRC As String = MPPresenter.CRCFileChecker.GetCRC32(File)
            Dim newfileCRC As String
            ' AllDialogs shows the shell's progress and prompts. Cancelling throws, which lands in
            ' the Catch and returns False.
            My.Computer.FileSystem.CopyFile(File, ExistingFile, FileIO.UIOption.AllDialogs, FileIO.UICancelOption.ThrowException)
            newfileCRC = MPPresenter.CRCFileChecker.GetCRC32(ExistingFile)
            'check that file is same by generating the CRC code for new copied and confirming is the same as the source file and the database file
            If Not ResourceCRC.Equals(newfileCRC) Then
                Throw New Exception("Copied file is corrupt - please try again")
            End If

            'File copied successfully and is the same as the original resource file...add a contact record for it and commit ot the database.
            Dim uow As New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer)
            Dim _contacts As New Data.Contacts(uow)
            _contacts.Client = uow.GetObjectByKey(Of Data.Client)(ClientGUID)
            ' The path is stored relative to the client folder, e.g. "\Resources\letter.docx",
            ' matching the "<guid>\Resources" layout.
            _contacts.DocumentLocation = "\Resources\" & fileName
            _contacts.ContactDate = Today
            _contacts.ContactTime = Now
            _contacts.MessageDetail = fileName

            _contacts.ContactTypes = uow.GetObjectByKey(Of Data.ContactTypes)(4)
            ' Stores the CRC of the copied file.
            _contacts.CRC = newfileCRC
            uow.CommitChanges()
            _success = True

            Return _success
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "File cannot be copied", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return _success
        End Try
    End Function

#End Region

End Module
End Namespace
