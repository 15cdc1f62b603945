' Lists the .doc, .docx and .rtf files in the letter template folder in a grid, where the user can
' edit FileName to rename a file or tick DeleteTemplate to delete it, and applies those edits to
' disk when Update is pressed. LoadTemplateList builds dt and snapshots it into dtCopy.
' btnUpdate_Click pairs the two by Id to find renames, then deletes the ticked rows. Add copies a
' chosen Word file into the folder and reloads the list. The form's DialogResult stays Cancel
' unless Update runs to its end.
Imports DevExpress.XtraEditors
Imports CalteBex
Imports System.IO


Namespace vellaLix.UI
Public Class ManageTemplates
    ''' <summary>
    ''' This is the grid's live data source, so the user's grid edits to FileName and DeleteTemplate
    ''' land in this table.
    ''' </summary>
    Private dt As DataTable
    ''' <summary>
    ''' Snapshot of dt taken right after loading; it keeps the original FileName values so
    ''' btnUpdate_Click can spot renamed rows.
    ''' </summary>
    Private dtCopy As DataTable

    Private Sub ManageTemplates_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadTemplateList()
    End Sub
    ''' <summary>
    ''' Column order matters: LoadTemplateList fills rows by index 0 to 4, while btnUpdate_Click
    ''' reads them by name.
    ''' </summary>
    Private Sub CreateDataTable()
        dt = New DataTable
        With dt
            .Columns.Add("Id", GetType(Integer))
            .Columns.Add("FilePath", GetType(String))
            .Columns.Add("FileName", GetType(String))
            .Columns.Add("Extension", GetType(String))
            .Columns.Add("DeleteTemplate", GetType(Boolean))
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds dt from scratch on each call, so calling it again after btnAdd_Click drops any grid
    ''' edits not yet applied.
    ''' </summary>
    Private Sub LoadTemplateList()
        CreateDataTable()
        Dim TemplateLocation As String = My.MyApplication.MPS.TemplateLocation
        ' An empty template location falls back to the user files folder and stores that choice in
        ' the settings. If both are empty, the method returns before the grid is bound.
        If TemplateLocation = String.Empty Then
            Dim UserTemplatesFolder As String = My.MyApplication.MPS.UserFiles
            If String.Empty.Equals(UserTemplatesFolder) Then
                XtraMessageBox.Show("Letter Template location not set - Please select the location of your vellaLix Letter Templates in the Options window",
                                    "Template Location not set",
                                     MessageBoxButtons.OK,
                                     messageboxicon.Information)
                Exit Sub
            Else
                My.MyApplication.MPS.TemplateLocation = UserTemplatesFolder
                TemplateLocation = UserTemplatesFolder
            End If
        End If

        ' A location that is set but does not exist shows the same message and also returns before
        ' binding.
        If Not Directory.Exists(TemplateLocation) Then
            XtraMessageBox.Show("Letter Template location not set - Please select the location of your vellaLix Letter Templates in the Options window",
                                "Template Location not set",
                                 MessageBoxButtons.OK,
                                 messageboxicon.Information)
            Exit Sub
        End If

        Dim FileList As String()

        ' Only the top folder is scanned. Matching is by case-insensitive suffix, so Letter.DOCX
        ' is listed but Letter.docx.bak is not.
        FileList = Directory.GetFiles(TemplateLocation, "*.*", IO.SearchOption.TopDirectoryOnly)
        ' Ids start at 1 and count only accepted files. For example, a.doc, b.txt and c.rtf give
        ' Ids 1 and 2. They are the key btnUpdate_Click matches rows on.
        Dim intID As Integer = 1
        For Each FileItem As String In FileList
            If FileItem.EndsWith(".doc", StringComparison.OrdinalIgnoreCase) _
            Or FileItem.EndsWith(".docx", StringComparison.OrdinalIgnoreCase) _
            Or FileItem.EndsWith(".rtf", StringComparison.OrdinalIgnoreCase) Then
                Dim FileName As String = Path.GetFileNameWithoutExtension(FileItem)
                Dim Extension As String = Path.GetExtension(FileItem)
                Dim row As DataRow = dt.NewRow()
                row(0) = intID
                row(1) = FileItem
                row(2) = FileName
                row(3) = Extension
                row(4) = False
                intID += 1
                dt.Rows.Add(row)
            End If
        Next

        ' The copy is taken before binding, so dtCopy holds the names as they were on disk.
        dtCopy = dt.Copy()
        GridControl1.DataSource = dt
    End Sub

    Public Sub New()
        InitializeComponent()
        Me.Icon = My.Resources.bpa
        Me.SizeGripStyle = Windows.Forms.SizeGripStyle.Show
        btnAdd.Image = My.Resources.add_16
        btnUpdate.Image = My.Resources.ok_16
        btnCancel.Image = My.Resources.cancel_16
        ' Starting at Cancel means closing the form any way other than Update reports Cancel to
        ' the caller.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Renames run first, then deletions. A failure on one file is shown and the loop moves on to
    ''' the rest.
    ''' </summary>
    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        For Each row As DataRow In dt.Rows
            For Each rowCopy As DataRow In dtCopy.Rows
                ' Ids pair each edited row with its original, and only a changed FileName triggers
                ' a rename. For example, Id 2 'Intro' edited to 'Welcome' with Extension .docx
                ' becomes Welcome.docx in the same folder.
                If row("Id").Equals(rowCopy("Id")) Then
                    If Not row("FileName").Equals(rowCopy("FileName")) Then
                        Dim OldFullPath As String = String.Empty
                        Try
                            OldFullPath = row("FilePath")
                            Dim path As String = System.IO.Path.GetDirectoryName(OldFullPath)
                            Dim NewFileName As String = CStr(row("FileName")) & CStr(row("Extension"))
                            Dim NewFullPath As String = System.IO.Path.Combine(path, NewFileName)
                            ' The rename is a copy and then a delete of the old file. File.Copy
                            ' without overwrite throws if the new name already exists, so the
                            ' original stays in place and the error is shown.
                            System.IO.File.Copy(OldFullPath, NewFullPath)
                            System.IO.File.Delete(OldFullPath)
                        Catch ex As Exception
                            XtraMessageBox.Show("Error renaming " & OldFullPath & vbCrLf & ex.Message,
                                                "File rename",
                                                 MessageBoxButtons.OK,
                                                 messageboxicon.Error)
                        End Try
                    End If
                End If
            Next
        Next

        For Each row As DataRow In dt.Rows
            ' Each ticked row asks for confirmation, and Cancel is the default button, so pressing
            ' Enter keeps the file. The path used is the FilePath read when the list was loaded.
            If row("DeleteTemplate").Equals(True) Then
                Try
                    Dim Result = XtraMessageBox.Show("You are about to delete template '" & CStr(row("FileName")) & "'. Do you wish to continue?",
                                                     "Confirm Deletion",
                                                     MessageBoxButtons.OKCancel,
                                                     MessageBoxIcon.Warning,
                                                     MessageBoxDefaultButton.Button2)
                    If Result = Windows.Forms.DialogResult.OK Then File.Delete(row("FilePath"))
                Catch ex As Exception
                    XtraMessageBox.Show("Error deleting " & CStr(row("FilePath")) & vbCrLf & ex.Message,
                                                "File rename",
                                                 MessageBoxButtons.OK,
                                                 messageboxicon.Error)
                End Try
            End If
        Next
        ' Reached even when some renames or deletes failed, so OK tells the caller only that the
        ' templates may have changed.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' The copied file keeps its own name, and a name clash makes File.Copy throw and show the
    ''' error. The list is reloaded whether or not a file was added.
    ''' </summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Dim dlgOpen As New OpenFileDialog
        Dim FullPath As String = ""
        Try
            With dlgOpen
                .InitialDirectory = LastUsedFolder
                .Multiselect = False
                .FileName = ""
                .Filter = "Word document files (*.doc;*.docx)|*.doc;*.docx"
                .Title = "Please select a file..."
                .SupportMultiDottedExtensions = False
                .ShowReadOnly = False
                .ShowHelp = False
                If .ShowDialog() = Windows.Forms.DialogResult.OK And .FileName <> "" Then
                    FullPath = .FileName
                    ' The chosen folder is stored before the copy, so it is remembered even if the
                    ' copy fails.
                    Config.SetRegistryValue("LastUsedFolder", My.Computer.FileSystem.GetFileInfo(.FileName).DirectoryName)
                    File.Copy(FullPath, IO.Path.Combine(My.MyApplication.MPS.TemplateLocation, IO.Path.GetFileName(FullPath)))
                End If
            End With
        Catch ex As Exception
            XtraMessageBox.Show("Error saving " & FullPath & vbCrLf & ex.Message,
                                                "File rename",
                                                 MessageBoxButtons.OK,
                                                 messageboxicon.Error)
        End Try
        LoadTemplateList()
    End Sub

    ''' <summary>
    ''' Falls back to My Documents when the registry value is missing or empty.
    ''' </summary>
    Private ReadOnly Property LastUsedFolder As String
        Get
            Dim LastUsedValue As String = Config.GetRegistryValue("LastUsedFolder")
            If String.IsNullOrEmpty(LastUsedValue) Then
                Return My.Computer.FileSystem.SpecialDirectories.MyDocuments

            Else
                Return LastUsedValue
            End If
        End Get
    End Property
End Class
End Namespace
