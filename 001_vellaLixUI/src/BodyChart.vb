' Shows the body chart images stored in a client folder as grid thumbnails, opens the focused one
' in an annotating image viewer, and saves drawn lines, arrows, ellipses, rectangles and text back
' into the image. Data flows from the folder through PopulateAnnotationThumbnailViewer into the
' _il list bound to grdThumbs. A focus change in the grid runs LoadImage and then OpenFile, which
' opens a temporary working copy; the save paths merge annotations and overwrite _currentFile. The
' tool buttons share _lineColour, _lineThickness, _zOrder and _currentAnnotation. _clientFolder
' must be set before the thumbnails are built, and the FocusedRowChanged handler is detached
' whenever the grid is refilled.
Imports Vintasoft.Imaging
Imports Vintasoft.Imaging.Codecs
Imports System.IO
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
Public Class BodyChart

    ' User Name and Email Address for Registration
    Private ReadOnly _user As String = CalteBex.Config.getK(8)
    Private ReadOnly _email As String = CalteBex.Config.getK(7)
    ''' <summary>
    ''' Used in place of _email when ImagingGlobalSettings.ServerName is not empty.
    ''' </summary>
    Private ReadOnly _emailServer As String = CalteBex.Config.getK(9)

    ' Registration codes for the imaging and annotation libraries.
    Private ReadOnly _regCodeImaging As String = CalteBex.Config.getK(2)
    Private ReadOnly _regCodeAnnotation As String = CalteBex.Config.getK(3)
    ''' <summary>
    ''' The two server codes are paired with _emailServer in New, and the other two with _email.
    ''' </summary>
    Private ReadOnly _regCodeImagingServer As String = CalteBex.Config.getK(4)
    Private ReadOnly _regCodeAnnotationServer As String = CalteBex.Config.getK(5)

    ' The name of the current file.
    Private _currentFile As String
    ''' <summary>
    ''' Temporary copy of _currentFile that the viewer actually opens, so the client folder file
    ''' changes only when a save copies over it.
    ''' </summary>
    Private _workingFile As String

    'Annotation variables
    Private _lineColour As Color
    ''' <summary>
    ''' Until a width or colour button raises CheckedChanged, these keep their defaults: width 0 and
    ''' an empty colour.
    ''' </summary>
    Private _lineThickness As Integer
    ''' <summary>
    ''' Raised by one each time a tool button changes, so each new prototype annotation sits above
    ''' the previous one; it is never reset, even when another image is opened.
    ''' </summary>
    Private _zOrder As Integer = 0

    'Thumbnail Image Variables
    Private _il As List(Of BodyChartImage)

    ' The annotation that is used to create new annotations.
    Private _currentAnnotation As Vintasoft.Annotation.AnnotationBase

    Private _workingImage As VintasoftImage
    Private _clientFolder As String

    ''' <summary>
    ''' Picks the server or the local licence set by whether ServerName has any characters, before
    ''' the designer controls are created. The thumbnails are not built here; BodyChart_Load does
    ''' that from the stored folder.
    ''' </summary>
    Public Sub New(ClientFolder As String)
        ' Register user license in Imaging
        If Not ImagingGlobalSettings.ServerName.Length > 0 Then
            ImagingGlobalSettings.RegisterImaging(_user, _email, _regCodeImaging)
            ImagingGlobalSettings.RegisterAnnotation(_regCodeAnnotation)
        Else
            ImagingGlobalSettings.RegisterImaging(_user, _emailServer, _regCodeImagingServer)
            ImagingGlobalSettings.RegisterAnnotation(_regCodeAnnotationServer)
        End If


        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        _clientFolder = ClientFolder
    End Sub

    ''' <summary>
    ''' Switches to another client's folder and rebuilds the thumbnail list; the image already in
    ''' the viewer is left as it is.
    ''' </summary>
    Public Sub LoadClient(ClientFolder As String)
        _clientFolder = ClientFolder
        PopulateAnnotationThumbnailViewer()
    End Sub

    ''' <summary>
    ''' Copies the chosen chart into the client folder under a time-stamped name and then focuses it
    ''' so it opens in the viewer. For a .png source the copy is named BodyChart_ followed by 14
    ''' digits of yyyyMMddHHmmss plus ".png". A second load within the same second overwrites that
    ''' copy because CopyFile is called with overwrite True.
    ''' </summary>
    Public Sub LoadBodyChart(SelectedBodyChart As String)
        ' Use a default body chart if none is passed through
        If String.IsNullOrEmpty(SelectedBodyChart) Then
            ' An empty argument falls back to BodyChartMain.jpg in the startup folder; if that
            ' file is absent a message is shown and nothing is copied.
            Dim strFile As String = Path.Combine(Application.StartupPath, "BodyChartMain.jpg")
            If My.Computer.FileSystem.FileExists(strFile) Then
                SelectedBodyChart = strFile
            Else
                strFile = Path.Combine(Application.StartupPath, "BodyChartMain.jpg")
                If My.Computer.FileSystem.FileExists(strFile) Then
                    SelectedBodyChart = strFile
                Else
                    XtraMessageBox.Show("The Body Chart image cannot be found - please go to Options > Client Details and select the Body Chart you wish to use.",
                                        "Body Chart not found", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If
            End If
        End If

        'Copy body chart image to client folder
        Dim ClientImageName As String = IO.Path.Combine(_clientFolder, "BodyChart_" _
                              & Format(Now, "yyyyMMddHHmmss")) & My.Computer.FileSystem.GetFileInfo(SelectedBodyChart).Extension
        My.Computer.FileSystem.CopyFile(SelectedBodyChart, ClientImageName, True)
        ' The handler is detached while the row is appended and the grid refreshed, so the refresh
        ' cannot trigger LoadImage partway through. Unlike the save paths, the list is appended to
        ' here rather than rebuilt.
        RemoveHandler LayoutViewThumbs.FocusedRowChanged, AddressOf LayoutViewThumbs_FocusedRowChanged
        _il.Add(New BodyChartImage(My.Computer.FileSystem.GetFileInfo(ClientImageName)))
        grdThumbs.RefreshDataSource()
        AddHandler LayoutViewThumbs.FocusedRowChanged, AddressOf LayoutViewThumbs_FocusedRowChanged

        'Load Selected Body Chart into main screen
        Dim RowHandle = FindRowHandleForFile(ClientImageName)
        If Not RowHandle = Integer.MinValue Then
            LayoutViewThumbs.FocusedRowHandle = RowHandle
            LayoutViewThumbs.FocusedColumn = colImage

            ' Load first row in case FocusedRowChanged event is not triggered
            If IsNothing(pageImageViewer.Image) AndAlso RowHandle = 0 Then
                LoadImage()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Replaces _il with a fresh list and rebinds it, so earlier entries, including ones appended
    ''' by LoadBodyChart, are rebuilt from the files now in the folder. A file that fails to decode
    ''' shows its error and is skipped, and the loop continues.
    ''' </summary>
    Private Sub PopulateAnnotationThumbnailViewer()
        Dim fileExtensions() As String = _
            {".jpg", ".tiff", ".bmp", ".png", ".jpeg", ".tif"}

        Dim files = GetFilesByExtensions( _
            My.Computer.FileSystem.GetDirectoryInfo(_clientFolder), fileExtensions)
        _il = New List(Of BodyChartImage)
        For i As Integer = 0 To files.Count() - 1
            Try
                Dim newbitchart As New BodyChartImage(files.ElementAtOrDefault(i))
                _il.Add(newbitchart)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Next
        grdThumbs.DataSource = _il
    End Sub

    Public Shared Function GetFilesByExtensions(ByVal dirInfo As DirectoryInfo,
        ByVal ParamArray extensions() As String) As IEnumerable(Of FileInfo)
        ' The set ignores case, so "scan.TIF" gives ".TIF", which matches ".tif".
        ' FileInfo.Extension includes the dot, and a file with no extension gives an empty string,
        ' which never matches. The Where result is lazy and is evaluated each time it is
        ' enumerated.
        Dim exts = New HashSet(Of String)(extensions, StringComparer.OrdinalIgnoreCase)
        Return dirInfo.GetFiles().Where(Function(f) exts.Contains(f.Extension))
    End Function


#Region "Annotation tools"
    Private Sub btnCol_CheckedChanged(sender As Object, e As EventArgs) Handles btnCol4.CheckedChanged, btnCol3.CheckedChanged, btnCol1.CheckedChanged, btnCol9.CheckedChanged, btnCol7.CheckedChanged, btnCol5.CheckedChanged
        ' Runs on both checking and unchecking, so the colour comes from whichever button raised
        ' the latest event.
        _lineColour = DirectCast(sender, DevExpress.XtraEditors.CheckButton).Appearance.BackColor
    End Sub

    Private Sub LineWidth_CheckedChanged(sender As Object, e As EventArgs) Handles btnLine2.CheckedChanged, btnLine1.CheckedChanged, btnLine4.CheckedChanged, btnLine3.CheckedChanged
        ' Tag must convert to an integer or CInt throws; a Tag of 3, for example, gives a 6-pixel
        ' outline.
        _lineThickness = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckButton).Tag) * 2
    End Sub

    ''' <summary>
    ''' Restyles the check buttons in group 1 to a 3D look using ImageCollection1, then adds the
    ''' thickness icons and fills the thumbnails from the folder set in New.
    ''' </summary>
    Private Sub BodyChart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each ctrl As Control In LayoutControl1.Controls
            If TypeOf (ctrl) Is DevExpress.XtraEditors.CheckButton Then
                If CType(ctrl, DevExpress.XtraEditors.CheckButton).GroupIndex = 1 Then
                    CType(ctrl, DevExpress.XtraEditors.CheckButton).LookAndFeel.SetStyle3D()
                    CType(ctrl, DevExpress.XtraEditors.CheckButton).LookAndFeel.UseDefaultLookAndFeel = False
                    CType(ctrl, DevExpress.XtraEditors.CheckButton).ImageList = Me.ImageCollection1
                    CType(ctrl, DevExpress.XtraEditors.CheckButton).StyleController = Nothing
                End If
            End If
        Next

        MakeLineThicknessImages()
        PopulateAnnotationThumbnailViewer()
    End Sub

    Private Sub MakeLineThicknessImages()
        For i = 1 To 4
            Dim bmp As Bitmap = New Bitmap(16, 16)

            Dim g As Graphics = Graphics.FromImage(bmp)
            g.Clear(SystemColors.Control)
            g.DrawLine(New Pen(Color.Black, CType(i * 2, System.Int32)), 0, 0, 16, 16)
            ImageCollection1.Images.Add(bmp)
            CType(DirectCast(LayoutControl1.Controls("btnLine" & i), DevExpress.XtraEditors.CheckButton), DevExpress.XtraEditors.SimpleButton).ImageList = Me.ImageCollection1
            CType(DirectCast(LayoutControl1.Controls("btnLine" & i), DevExpress.XtraEditors.CheckButton), DevExpress.XtraEditors.SimpleButton).ImageIndex = ImageCollection1.Images.Count - 1
        Next
    End Sub

    ''' <summary>
    ''' Clearing the visual tool and the prototype stops MouseDown from starting further shapes,
    ''' which returns the viewer to selection.
    ''' </summary>
    Private Sub chkArrow_CheckedChanged(sender As Object, e As EventArgs) Handles chkbtnSelect.CheckedChanged
        pageImageViewer.VisualTool = Nothing
        _currentAnnotation = Nothing
    End Sub

    ''' <summary>
    ''' Each tool handler follows the same pattern: build a prototype from the current colour and
    ''' width, take the next ZOrder, start interactive drawing with BuildAnnotation, and keep the
    ''' prototype for MouseDown. CheckedChanged also fires on uncheck, so unchecking a tool runs the
    ''' same steps.
    ''' </summary>
    Private Sub chkbtnArrow_CheckedChanged(sender As Object, e As EventArgs) Handles chkbtnArrow.CheckedChanged
        Dim l As New Vintasoft.Annotation.LineAnnotation()
        l.Outline.Width = _lineThickness
        l.Outline.Color = _lineColour
        ' Only this end cap separates the arrow tool from the plain line tool.
        l.Outline.EndCap.Style = Vintasoft.Annotation.LineCapStyles.Arrow
        l.ZOrder = _zOrder
        _zOrder += 1
        pageImageViewer.BuildAnnotation(l)
        _currentAnnotation = l
    End Sub

    Private Sub chkbtnCircle_CheckedChanged(sender As Object, e As EventArgs) Handles chkbtnCircle.CheckedChanged
        Dim ea As New Vintasoft.Annotation.EllipseAnnotation()
        ea.Symmetry = True
        ea.BackColor = Color.Transparent
        ea.Outline.Width = _lineThickness
        ea.Outline.Color = _lineColour
        ea.ZOrder = _zOrder
        _zOrder += 1
        pageImageViewer.BuildAnnotation(ea)

        _currentAnnotation = ea
    End Sub

    Private Sub chkbtnSquare_CheckedChanged(sender As Object, e As EventArgs) Handles chkbtnSquare.CheckedChanged
        Dim ra As New Vintasoft.Annotation.RectangleAnnotation()
        ra.Symmetry = True
        ra.BackColor = Color.Transparent
        ra.Outline.Width = _lineThickness
        ra.Outline.Color = _lineColour
        ra.ZOrder = _zOrder
        _zOrder += 1
        pageImageViewer.BuildAnnotation(ra)

        _currentAnnotation = ra
    End Sub

    Private Sub chkbtnText_CheckedChanged(sender As Object, e As EventArgs) Handles chkbtnText.CheckedChanged
        Dim ta As New Vintasoft.Annotation.TextAnnotation()
        ' The font size follows the image resolution, and each new text box starts with the word
        ' "Text".
        ta.FontSizeDependsImageResolution = True
        ta.Text = "Text"
        ta.Outline.Width = _lineThickness
        ta.Outline.Color = _lineColour
        ta.ZOrder = _zOrder
        _zOrder += 1
        pageImageViewer.BuildAnnotation(ta)

        _currentAnnotation = ta
    End Sub

    Private Sub chkbtnLine_CheckedChanged(sender As Object, e As EventArgs) Handles chkbtnLine.CheckedChanged
        Dim la As New Vintasoft.Annotation.LineAnnotation()
        la.Outline.Width = _lineThickness
        la.Outline.Color = _lineColour
        la.ZOrder = _zOrder
        _zOrder += 1
        pageImageViewer.BuildAnnotation(la)

        _currentAnnotation = la
    End Sub

    ''' <summary>
    ''' Checking the select button runs its CheckedChanged handler, which ends the repeated drawing
    ''' started by MouseDown.
    ''' </summary>
    Private Sub pageImageViewer_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pageImageViewer.MouseDoubleClick
        chkbtnSelect.Checked = True
    End Sub

    ''' <summary>
    ''' Each mouse press starts another shape of the prototype's kind, cloned and given the colour
    ''' and width selected now rather than those at the time the tool was picked.
    ''' </summary>
    Private Sub pageImageViewer_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pageImageViewer.MouseDown
        If Not IsNothing(_currentAnnotation) Then
            Dim l = CType(_currentAnnotation.Clone(), Vintasoft.Annotation.AnnotationBase)
            l.Outline.Color = _lineColour
            l.Outline.Width = _lineThickness
            pageImageViewer.BuildAnnotation(l)
        End If
    End Sub

#End Region 'Annotation tools

#Region "File Tool Strip"
    ''' <summary>
    ''' Lists the images in the configured body chart folder. With none it shows a message, with
    ''' exactly one it loads it without asking, and with more it opens the SelectBodyChart dialog
    ''' and stores the pick in SelectedBodyChart before loading it.
    ''' </summary>
    Private Sub btnOpen_Click(sender As System.Object, e As System.EventArgs) Handles btnOpen.Click
        Dim BodyChartList As New ArrayList
        Dim myFile As String
        For Each myFile In My.Computer.FileSystem.GetFiles(My.MyApplication.MPS.BodyChartFolder)
            Dim fi As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(myFile)
            If ".jpg;.jpeg;.png;.bmp;".Contains(fi.Extension.ToLower) Then
                BodyChartList.Add(myFile)
            End If
        Next

        If BodyChartList.Count = 0 Then
            XtraMessageBox.Show("No Body Chart Images can be found.  Please select a default Image in Options > Client Details", "No Image Found", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        ElseIf BodyChartList.Count = 1 Then
            LoadBodyChart(BodyChartList(0).ToString)
            Exit Sub
        End If

        Dim BSF As New SelectBodyChart
        If BSF.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            SelectedBodyChart = BSF.SelectedBodyChart
            LoadBodyChart(SelectedBodyChart)
        End If
    End Sub

    ''' <summary>
    ''' Merges the annotations into page 0, encodes the image to a temporary file using an encoder
    ''' chosen from _currentFile's extension, and copies that file over _currentFile. The thumbnails
    ''' are then rebuilt with the handler detached, so refocusing the saved file does not reopen it.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnSave.Click
        If Not IsNothing(pageImageViewer.Image) Then
            Try
                pageImageViewer.Annotations.MergeImageWithAnnotations(0)
                Dim tempFile As String = My.Computer.FileSystem.GetTempFileName()
                pageImageViewer.Image.Save(tempFile, AvailableEncoders.CreateEncoder(_currentFile))
                My.Computer.FileSystem.CopyFile(tempFile, _currentFile, True)
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message, "Error saving file", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Try
                RemoveHandler LayoutViewThumbs.FocusedRowChanged, AddressOf LayoutViewThumbs_FocusedRowChanged
                PopulateAnnotationThumbnailViewer()

                ' Load selected image into view
                Dim RowHandle = FindRowHandleForFile(_currentFile)
                If Not RowHandle = Integer.MinValue Then
                    LayoutViewThumbs.FocusedRowHandle = RowHandle
                    LayoutViewThumbs.FocusedColumn = colImage
                End If
                AddHandler LayoutViewThumbs.FocusedRowChanged, AddressOf LayoutViewThumbs_FocusedRowChanged
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message, "Error loading file", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub btnSaveAs_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnSaveAs.Click
        If Not IsNothing(pageImageViewer.Image) Then
            Try
                ' The merge happens before the dialog, so annotations are burned into the viewer
                ' image even if the user cancels. _currentFile and the thumbnails are left
                ' unchanged.
                pageImageViewer.Annotations.MergeImageWithAnnotations(0)
                vellaLix.UI.Imaging.Codecs.CodecsFileFilters.SetFiltersWithAnnotations(saveFileDialog1, False)
                If (saveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    Dim fileName As String = saveFileDialog1.FileName
                    pageImageViewer.Image.Save(fileName, AvailableEncoders.CreateEncoder(fileName))
                End If
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message, "Error saving file", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The page content comes from the imagePrintDocument1_PrintImage handler.
    ''' </summary>
    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        PrintPreviewDialog1.ShowDialog()
    End Sub
#End Region 'File Tool Strip

#Region "Load Tab Functions"
    Private Sub LayoutViewThumbs_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles LayoutViewThumbs.FocusedRowChanged
        LoadImage()
    End Sub

    ''' <summary>
    ''' Does nothing while the list is empty; otherwise it opens the path held in the focused row's
    ''' FullName column.
    ''' </summary>
    Private Sub LoadImage()
        If _il.Count <> 0 Then
            Dim selectedImage As String = CStr(LayoutViewThumbs.GetFocusedRowCellValue(colFullName))
            OpenFile(selectedImage)
        End If
    End Sub

    ''' <summary>
    ''' If the viewer image has changed or carries annotations, the user is asked first. Yes saves
    ''' in the same way as btnSave and refocuses selectedImage; No discards the changes; Cancel or
    ''' closing the box returns and keeps the current image. After that the selected file becomes
    ''' _currentFile, a new temporary working copy is made, and the viewer's image is replaced.
    ''' </summary>
    Private Sub OpenFile(selectedImage As String)
        If Not IsNothing(pageImageViewer.Image) AndAlso (pageImageViewer.Image.IsChanged OrElse pageImageViewer.Annotations.GetAnnotations(pageImageViewer.Image).Count > 0) Then
            Dim result As Windows.Forms.DialogResult = _
                XtraMessageBox.Show("Save changes?", _
                    "Image changed", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Select Case result
                Case Windows.Forms.DialogResult.Yes
                    pageImageViewer.Annotations.MergeImageWithAnnotations(0)
                    Dim tempFile As String = My.Computer.FileSystem.GetTempFileName
                    pageImageViewer.Image.Save(tempFile, AvailableEncoders.CreateEncoder(_currentFile))
                    My.Computer.FileSystem.CopyFile(tempFile, _currentFile, True)
                    RemoveHandler LayoutViewThumbs.FocusedRowChanged, AddressOf LayoutViewThumbs_FocusedRowChanged
                    PopulateAnnotationThumbnailViewer()

                    ' Load selected image into view
                    Dim RowHandle = FindRowHandleForFile(selectedImage)
                    If Not RowHandle = Integer.MinValue Then
                        LayoutViewThumbs.FocusedRowHandle = RowHandle
                        LayoutViewThumbs.FocusedColumn = colImage
                    End If
                    AddHandler LayoutViewThumbs.FocusedRowChanged, AddressOf LayoutViewThumbs_FocusedRowChanged

                Case Windows.Forms.DialogResult.No
                    'Do nothing        
                Case Else
                    Return
            End Select
        End If

        ' Get new filename and copy to working folder.
        _currentFile = selectedImage
        ' Opening a temporary copy keeps the viewer off the client folder file, so the save paths
        ' can overwrite it.
        _workingFile = My.Computer.FileSystem.GetTempFileName()
        My.Computer.FileSystem.CopyFile(_currentFile, _workingFile, True)

        ' Dispose the old image.
        If Not IsNothing(pageImageViewer.Image) Then
            pageImageViewer.Image = Nothing
        End If
        ' Open a new image.
        _workingImage = New VintasoftImage(_workingFile)
        pageImageViewer.Image = _workingImage
    End Sub

    ''' <summary>
    ''' Scans the rows in order and compares each FullName cell with ordinal, case-sensitive string
    ''' Equals. Integer.MinValue marks "not found" because valid data row handles start at 0.
    ''' </summary>
    Private Function FindRowHandleForFile(currentFileName As String) As Integer
        Dim nullRowHandle As Integer = Integer.MinValue
        For i As Integer = 0 To LayoutViewThumbs.RowCount - 1
            Dim val = LayoutViewThumbs.GetRowCellValue(i, colFullName)
            If val.Equals(currentFileName) Then
                Return i
            End If
        Next
        Return nullRowHandle
    End Function

    Private Sub imagePrintDocument1_PrintImage(sender As Object, e As Vintasoft.Imaging.Print.PrintImageEventArgs) Handles imagePrintDocument1.PrintImage
        e.Image = pageImageViewer.Image
    End Sub

#End Region

    ''' <summary>
    ''' Set by btnOpen_Click from the selection dialog.
    ''' </summary>
    Public Property SelectedBodyChart() As String

    ''' <summary>
    ''' Row type bound to grdThumbs; colFullName reads FullName, which LoadImage and
    ''' FindRowHandleForFile use as the row key.
    ''' </summary>
    Private Class BodyChartImage
        Public Property FileName As String
        Public Property ImageData As Byte()
        Public Property FullName As String
        Public Property LastWriteDateTime As DateTime
        Public Property CreationDateTime As DateTime

        ''' <summary>
        ''' The Using block disposes the decoded image straight after conversion, releasing the
        ''' file. If a file cannot be decoded, Image.FromFile throws out of this constructor, and
        ''' PopulateAnnotationThumbnailViewer catches it.
        ''' </summary>
        Public Sub New(Info As IO.FileInfo)
            Using sourceImage As Image = Image.FromFile(Info.FullName)
                ImageData = ImageToByteArray(sourceImage)
            End Using
            FullName = Info.FullName
            CreationDateTime = Info.CreationTime
            LastWriteDateTime = Info.LastWriteTime
            FileName = Info.Name
        End Sub

        ''' <summary>
        ''' Re-encodes as JPEG whatever the source format, so PNG, BMP and TIFF thumbnails all carry
        ''' JPEG bytes.
        ''' </summary>
        Private Function ImageToByteArray(image As System.Drawing.Image) As Byte()
            Dim ms = New MemoryStream()
            'Save image to memory stream
            image.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
            Dim buff As Byte() = ms.ToArray()

            ms.Close()

            Return buff
        End Function

    End Class

End Class
End Namespace
