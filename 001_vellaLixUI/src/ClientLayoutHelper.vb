' Finds, saves and deletes the XML files that store the client-details layout for each user, and
' makes client forms read-only. Each path is built under a per-user folder inside the
' application's user files, fixed when the module is first used. GetLayoutFile picks between a
' shared practice layout (a local temporary copy of a file in the local document folder) and a
' personal layout (seeded from a per-practice-type template). SavePracticeLayoutToFileSystem
' pushes the local copy back to the shared location. SetControlsReadonly walks a control tree and
' locks editors, rich edit controls and grid views.
Namespace vellaLix.UI
Module ClientLayoutHelper

    Private Const STR_PracticeLayout As String = "PracticeClientDetailsLayout.xml"
    Private Const STR_ClientDetailsLayoutxml As String = "ClientDetailsLayout.xml"
    Private Const STR_ClientNewLayoutxml As String = "ClientNewLayout.xml"
    Private Const STR_ClientNewDefaultLayoutxml As String = "ClientNewDefaultLayout.xml"
    Private Const STR_TmpPracticeLayoutxml As String = "tmpPracticeLayout.xml"
    ''' <summary>
    ''' Evaluated once, at module initialisation, from the user files folder and the current user's
    ''' ID, so a later change of user is not reflected in any path here.
    ''' </summary>
    Private _userDir As String = IO.Path.Combine(My.MyApplication.MPS.UserFiles, CStr(My.MyApplication.CurrentUser.UserID))
    ''' <summary>
    ''' Read once at initialisation; a value of 0 makes GetLayoutFile try the shared practice layout
    ''' before the personal one.
    ''' </summary>
    Private _usePersonalLayout As Integer = My.MyApplication.MPS.UsePersonalClientLayout

    Private ReadOnly Property DefaultClientLayout As String
        Get
            ' The personal layout path that SaveLayout writes, OverwriteLayoutFile replaces,
            ' DeleteCurrentLayout removes and GetPersonalClientLayout looks for first.
            Return IO.Path.Combine(_userDir, STR_ClientDetailsLayoutxml)
        End Get
    End Property

#Region "Services"

    Public Function GetNewClientLayoutFile() As String
        Return IO.Path.Combine(_userDir, STR_ClientNewLayoutxml)
    End Function

    ''' <summary>
    ''' Typically called on creation of new client form
    ''' </summary>
    Public Function GetDefaultNewClientLayoutFile() As String
        Return IO.Path.Combine(_userDir, STR_ClientNewDefaultLayoutxml)
    End Function

    ''' <summary>
    ''' Check for saved personal client layout xml file
    ''' </summary>
    ''' <returns>String</returns>
    ''' <remarks>If no layout file exists - return an empty string</remarks>
    Public Function GetLayoutFile() As String
        ' The user folder is created here because the helpers below copy files into it and would
        ' fail if it were missing.
        If Not My.Computer.FileSystem.DirectoryExists(_userDir) Then My.Computer.FileSystem.CreateDirectory(_userDir)
        Dim bPersonalLayoutFound As Boolean
        Dim bPracticeClientLayoutFound As Boolean
        ' When the practice layout is preferred but neither a local copy nor a shared file exists,
        ' control falls through to the personal layout.
        If _usePersonalLayout = 0 Then
            Dim lPracticeClientLayout As String = GetPracticeClientLayout(bPracticeClientLayoutFound)
            If bPracticeClientLayoutFound Then
                Return lPracticeClientLayout
            End If
        End If


        ' If the personal lookup throws, it shows a message and reports found with an empty path,
        ' so the result is also an empty string in that case.
        Dim lPersonalClientLayout As String = GetPersonalClientLayout(bPersonalLayoutFound)
        If bPersonalLayoutFound Then
            Return lPersonalClientLayout
        Else
            Return String.Empty

        End If


    End Function


    Private Function GetPersonalClientLayout(ByRef lPersonalLayoutFound As Boolean) As String
        lPersonalLayoutFound = False
        Try
            ' An existing personal file takes priority over the per-practice-type template.
            If My.Computer.FileSystem.FileExists(DefaultClientLayout) Then
                lPersonalLayoutFound = True
                Return DefaultClientLayout
            Else
                'get dir of practice layouts
                Dim lType As Integer = (My.MyApplication.MPS.PracticeType)
                ' The template name carries the practice type, for example practice type 2 gives
                ' ClientDetailsLayout2.xml in the Layout folder under user files.
                Dim lPracticeLayout As String = IO.Path.Combine(IO.Path.Combine(My.MyApplication.MPS.UserFiles, "Layout"), String.Concat("ClientDetailsLayout", lType.ToString, ".xml"))
                If My.Computer.FileSystem.FileExists(lPracticeLayout) Then
                    'copy file to userdir
                    IO.File.Copy(lPracticeLayout, DefaultClientLayout)
                    lPersonalLayoutFound = True
                    Return DefaultClientLayout
                End If

            End If

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Error getting Client Details Layout - Reverting to default layout", "Layout restoration error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            lPersonalLayoutFound = True
            Return String.Empty
        End Try

        Return String.Empty
    End Function

    Private Function GetPracticeClientLayout(ByRef lPracticeClientLayoutFound As Boolean) As String
        lPracticeClientLayoutFound = False
        ' The temporary file in the user folder is the local working copy of the shared practice
        ' layout in the local document folder.
        Dim lTmpPracticeClientLayout As String = IO.Path.Combine(_userDir, STR_TmpPracticeLayoutxml)
        Dim lPracticeClientLayout As String = IO.Path.Combine(My.MyApplication.MPS.LocalDocumentFolder, STR_PracticeLayout)
        If My.Computer.FileSystem.FileExists(lTmpPracticeClientLayout) Then
            ' file exists - check size against practice one
            If My.Computer.FileSystem.FileExists(lPracticeClientLayout) Then
                ' Change is detected by file length only: files of equal length are treated as
                ' unchanged and the local copy is kept.
                If Not My.Computer.FileSystem.GetFileInfo(lPracticeClientLayout).Length.Equals(My.Computer.FileSystem.GetFileInfo(lTmpPracticeClientLayout).Length) Then
                    ' Before refreshing, the old local copy is archived under a name stamped with
                    ' year, month, day, hour, minute and second, so earlier versions stay in the
                    ' user folder.
                    IO.File.Move(lTmpPracticeClientLayout, IO.Path.Combine(_userDir, String.Concat("PracticeLayout_", Format(Now, "yyyyMMdd_hhmmss"), ".xml")))
                    IO.File.Copy(lPracticeClientLayout, lTmpPracticeClientLayout, True)

                End If
            End If
            ' The local copy is returned even when the shared file no longer exists.
            lPracticeClientLayoutFound = True
            Return lTmpPracticeClientLayout
        ElseIf My.Computer.FileSystem.FileExists(lPracticeClientLayout) Then
            ' file does not exist
            ' file exists - copy to local
            IO.File.Copy(lPracticeClientLayout, lTmpPracticeClientLayout, True)
            lPracticeClientLayoutFound = True
            Return lTmpPracticeClientLayout
        End If
        ' Reached only when neither the local copy nor the shared file exists; the flag stays
        ' False so the caller moves on.
        Return Nothing
    End Function


    Public Function GetLayoutFile_ClientLayout(ByRef ClientLayout As DevExpress.XtraLayout.LayoutControl) As String

        ' Points the layout control's customization form at the user folder for both restore and
        ' save, then delegates the file choice to GetLayoutFile.
        ClientLayout.OptionsCustomizationForm.DefaultRestoreDirectory = _userDir
        ClientLayout.OptionsCustomizationForm.DefaultSaveDirectory = _userDir

        Return GetLayoutFile()
    End Function

    Public Function SaveLayout(ByRef ClientLayout As DevExpress.XtraLayout.LayoutControl) As Integer
        ClientLayout.OptionsCustomizationForm.DefaultSaveDirectory = _userDir
        ' Writes the personal layout that GetPersonalClientLayout returns first on the next
        ' lookup.
        ClientLayout.SaveLayoutToXml(DefaultClientLayout)
    End Function

    Public Function SaveNewClientLayout(ByRef ClientLayout As DevExpress.XtraLayout.LayoutControl) As Integer
        ClientLayout.OptionsCustomizationForm.DefaultSaveDirectory = _userDir
        ' Writes the layout for the new-client form, separate from the client-details layout.
        ClientLayout.SaveLayoutToXml(GetNewClientLayoutFile)
    End Function

    Public Sub DeleteCurrentNewClientLayout()
        If Not My.Computer.FileSystem.DirectoryExists(_userDir) Then My.Computer.FileSystem.CreateDirectory(_userDir)
        If My.Computer.FileSystem.FileExists(GetNewClientLayoutFile) Then
            My.Computer.FileSystem.DeleteFile(GetNewClientLayoutFile)
        End If
    End Sub


    Public Sub DeleteCurrentLayout()
        ' Once the personal file is deleted, the next GetPersonalClientLayout call seeds it again
        ' from the practice-type template if that template exists.
        If Not My.Computer.FileSystem.DirectoryExists(_userDir) Then My.Computer.FileSystem.CreateDirectory(_userDir)
        If My.Computer.FileSystem.FileExists(DefaultClientLayout) Then
            My.Computer.FileSystem.DeleteFile(DefaultClientLayout)
        End If

    End Sub

    Public Sub OverwriteLayoutFile(ByVal FiletoUse As String)
        ' Overwrite is enabled, so any existing personal layout is replaced by the given file.
        My.Computer.FileSystem.CopyFile(FiletoUse, DefaultClientLayout, True)
    End Sub


#Region "Public Practitioner Layout Settings"

    Public Function NonRenamableControlList() As ArrayList
        Dim NonRenameControlList As New ArrayList

        ' Practice types 1, 2 and 3 get nine fixed names; type 5 gets six body-measurement names
        ' only when PsychDietCalculations is on; every other type gets an empty list.
        Select Case My.MyApplication.MPS.PracticeType
            Case 1, 2, 3
                With NonRenameControlList
                    .Add("Height")
                    .Add("Weight")
                    .Add("BMI")
                    .Add("Hip")
                    .Add("Waist")
                    .Add("Waist Hip Ratio")
                    .Add("Supplements")
                    .Add("Medications")
                    .Add("Medical Conditions")
                End With


            Case 5
                If My.MyApplication.MPS.PsychDietCalculations Then
                    With NonRenameControlList
                        .Add("Height")
                        .Add("Weight")
                        .Add("BMI")
                        .Add("Hip")
                        .Add("Waist")
                        .Add("Waist Hip Ratio")
                    End With
                End If

        End Select
        Return NonRenameControlList
    End Function


    Public Function NonEditableControlList() As ArrayList
        Dim NonEditControlList As New ArrayList

        ' The same practice-type rules as NonRenamableControlList pick the list, but only the two
        ' calculated fields, BMI and Waist Hip Ratio, are returned.
        Select Case My.MyApplication.MPS.PracticeType
            Case 1, 2, 3
                With NonEditControlList
                    .Add("BMI")
                    .Add("Waist Hip Ratio")
                End With


            Case 5
                If My.MyApplication.MPS.PsychDietCalculations Then
                    With NonEditControlList
                        .Add("BMI")
                        .Add("Waist Hip Ratio")
                    End With
                End If

        End Select
        Return NonEditControlList
    End Function
#End Region


    Public Function SavePracticeLayoutToFileSystem() As String
        Dim lOldCursor As Cursor = System.Windows.Forms.Cursor.Current
        Try
            ' The cursor saved above is restored in Finally, so it comes back on both success and
            ' error.
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Dim lLocalTmpLayout As String = IO.Path.Combine(_userDir, STR_TmpPracticeLayoutxml)
            'make sure you have a local tmp layout file
            If Not My.Computer.FileSystem.FileExists(lLocalTmpLayout) Then
                My.Computer.FileSystem.CopyFile(DefaultClientLayout, lLocalTmpLayout)
            End If
            Dim lPracticeLayoutFile = (IO.Path.Combine(My.MyApplication.MPS.LocalDocumentFolder, STR_PracticeLayout))
            If My.Computer.FileSystem.FileExists(lPracticeLayoutFile) Then
                ' The existing shared file is archived beside itself with a timestamped name
                ' before being replaced.
                IO.File.Copy(lPracticeLayoutFile, IO.Path.Combine(My.MyApplication.MPS.LocalDocumentFolder, String.Concat("PracticeLayout_", Format(Now, "yyyyMMdd_hhmmss"), ".xml")))
            End If
            ' After this, the local copy and the shared file have equal length, so
            ' GetPracticeClientLayout will not archive or refresh on the next load.
            My.Computer.FileSystem.CopyFile(lLocalTmpLayout, lPracticeLayoutFile, True)
            Return lPracticeLayoutFile
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Error saving Layout", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' An empty string signals failure to the caller after the error message is shown.
            Return ""
        Finally
            System.Windows.Forms.Cursor.Current = lOldCursor

        End Try
    End Function


#Region "Set ReadOnly layout"

    ''' <summary>
    ''' The three type checks act on c itself, and CheckOther then recurses into each child, so the
    ''' whole control tree below c is processed.
    ''' </summary>
    Friend Sub SetControlsReadonly(c As Control)
        CheckEditors(c)
        CheckRichEditControl(c)
        CheckGridControl(c)
        CheckOther(c)
    End Sub

    Private Sub CheckOther(c As Control)
        For Each obj As Object In c.Controls
            ' Recursion goes through SetControlsReadonly so that each child gets all the type
            ' checks as well as its own children.
            SetControlsReadonly(CType(obj, Control))
        Next
    End Sub

    Private Sub CheckEditors(c As Control)
        If TypeOf c Is DevExpress.XtraEditors.BaseEdit Then
            Dim _BaseEdit As DevExpress.XtraEditors.BaseEdit = CType(c, DevExpress.XtraEditors.BaseEdit)
            ' Setting the repository properties' ReadOnly keeps the value visible but stops the
            ' user from editing it.
            _BaseEdit.Properties.ReadOnly = True
        End If
    End Sub

    Private Sub CheckRichEditControl(c As Control)
        If TypeOf c Is DevExpress.XtraRichEdit.RichEditControl Then
            Dim _BaseEdit As DevExpress.XtraRichEdit.RichEditControl = CType(c, DevExpress.XtraRichEdit.RichEditControl)
            _BaseEdit.ReadOnly = True
        End If
    End Sub


    Private Sub CheckGridControl(c As Control)
        If TypeOf c Is DevExpress.XtraGrid.GridControl Then
            Dim _gc As DevExpress.XtraGrid.GridControl = CType(c, DevExpress.XtraGrid.GridControl)
            ' Every view registered on the grid is handled, not only the main view, so detail
            ' views are locked too.
            For i As Integer = 0 To _gc.ViewCollection.Count - 1
                If TypeOf _gc.ViewCollection(i) Is DevExpress.XtraGrid.Views.Grid.GridView Then
                    Dim _gcOpt As DevExpress.XtraGrid.Views.Base.ColumnViewOptionsBehavior = CType(_gc.ViewCollection(i), DevExpress.XtraGrid.Views.Grid.GridView).OptionsBehavior
                    ' Turning off Editable in OptionsBehavior prevents in-place editing of cells
                    ' while still allowing navigation.
                    _gcOpt.Editable = False
                ElseIf TypeOf _gc.ViewCollection(i) Is DevExpress.XtraGrid.Views.Layout.LayoutView Then
                    Dim _gcOpt As DevExpress.XtraGrid.Views.Base.ColumnViewOptionsBehavior = CType(_gc.ViewCollection(i), DevExpress.XtraGrid.Views.Layout.LayoutView).OptionsBehavior
                    _gcOpt.Editable = False
                ElseIf TypeOf _gc.ViewCollection(i) Is DevExpress.XtraGrid.Views.Card.CardView Then
                    Dim _gcOpt As DevExpress.XtraGrid.Views.Base.ColumnViewOptionsBehavior = CType(_gc.ViewCollection(i), DevExpress.XtraGrid.Views.Card.CardView).OptionsBehavior
                    _gcOpt.Editable = False
                ElseIf TypeOf _gc.ViewCollection(i) Is DevExpress.XtraGrid.Views.BandedGrid.BandedGridView Then
                    Dim _gcOpt As DevExpress.XtraGrid.Views.Base.ColumnViewOptionsBehavior = CType(_gc.ViewCollection(i), DevExpress.XtraGrid.Views.BandedGrid.BandedGridView).OptionsBehavior
                    _gcOpt.Editable = False
                End If
            Next


        End If
    End Sub

#Region "older Code"

    ''' <summary>
    ''' Only this count is used below, as the upper bound of the SetReadonly loop, which gives 65
    ''' iterations.
    ''' </summary>
    Private Const _consultMemoEditQty As Integer = 65
    Private Const _historyMemoEditQty As Integer = 80
    Private Const _consultCheckEditQty As Integer = 140
    Private Const _historyCheckEditQty As Integer = 115
    Private Const _consultSpinEditQty As Integer = 70
    Private Const _historySpinEditQty As Integer = 90
    Private Const _historyDateEditQty As Integer = 40
    Private Const _clientTextEditQty As Integer = 2
    Private Const _clientCheckEditQty As Integer = 5
    Private Const _clientDateEditQty As Integer = 2

    Private Const STR__CText As String = "CText"
    Private Const STR__CNumeric As String = "CNumeric"
    Private Const STR__SpinEdit As String = "SpinEdit"
    Private Const STR__MemoEdit As String = "MemoEdit"
    Private Const STR__CBool As String = "CBool"
    Private Const STR__CheckEdit As String = "CheckEdit"

    Friend Sub SetReadonly(layoutctl As DevExpress.XtraLayout.LayoutControl)
        Dim i As Integer

        For i = 1 To _consultMemoEditQty
            ' For i = 1 this gives "CText1", and the next line gives "CText1MemoEdit".
            Dim editName As String = String.Format("{0}{1}", STR__CText, i)
            Dim t As String = editName & STR__MemoEdit
        Next

    End Sub

#End Region

#End Region

#End Region


End Module
End Namespace
