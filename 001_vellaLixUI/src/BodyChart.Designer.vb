Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BodyChart
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim RotationAssistant2 As Vintasoft.Annotation.RotationAssistant = New Vintasoft.Annotation.RotationAssistant()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BodyChart))
        Me.pageImageViewer = New Vintasoft.Annotation.AnnotationViewer()
        Me.saveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.openImageDialog = New System.Windows.Forms.OpenFileDialog()
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.DockPanel1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.grdThumbs = New DevExpress.XtraGrid.GridControl()
        Me.LayoutViewThumbs = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        Me.colImage = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.repedtImage = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.layoutViewField_LayoutViewColumn1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.colCreation = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn2 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.colFullName = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1_1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.colEdited = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1_2 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.colFileName = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1_3 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewCard1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        Me.DockPanel2 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel2_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.btnSaveAs = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOpen = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCol3 = New DevExpress.XtraEditors.CheckButton()
        Me.btnCol1 = New DevExpress.XtraEditors.CheckButton()
        Me.btnCol5 = New DevExpress.XtraEditors.CheckButton()
        Me.btnCol9 = New DevExpress.XtraEditors.CheckButton()
        Me.btnCol7 = New DevExpress.XtraEditors.CheckButton()
        Me.btnCol4 = New DevExpress.XtraEditors.CheckButton()
        Me.chkbtnCircle = New DevExpress.XtraEditors.CheckButton()
        Me.chkbtnText = New DevExpress.XtraEditors.CheckButton()
        Me.btnLine1 = New DevExpress.XtraEditors.CheckButton()
        Me.btnLine4 = New DevExpress.XtraEditors.CheckButton()
        Me.btnLine2 = New DevExpress.XtraEditors.CheckButton()
        Me.btnLine3 = New DevExpress.XtraEditors.CheckButton()
        Me.chkbtnSquare = New DevExpress.XtraEditors.CheckButton()
        Me.chkbtnArrow = New DevExpress.XtraEditors.CheckButton()
        Me.chkbtnSelect = New DevExpress.XtraEditors.CheckButton()
        Me.chkbtnLine = New DevExpress.XtraEditors.CheckButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.imagePrintDocument1 = New Vintasoft.Imaging.Print.ImagePrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPanel1.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.grdThumbs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewThumbs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repedtImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPanel2.SuspendLayout()
        Me.DockPanel2_Container.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pageImageViewer
        '
        Me.pageImageViewer.AnnotationsBoundingRect = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.pageImageViewer.AutoScroll = True
        Me.pageImageViewer.BackgroundImage = My.Resources.Resources.BodyChartStartImage
        Me.pageImageViewer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pageImageViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pageImageViewer.IsAnnotationsBoundingRectEnabled = True
        Me.pageImageViewer.Location = New System.Drawing.Point(200, 0)
        Me.pageImageViewer.MaxThreadsForRendering = 4
        Me.pageImageViewer.Name = "pageImageViewer"
        RotationAssistant2.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(80, Byte), Integer))
        RotationAssistant2.SegmentBorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pageImageViewer.RotationAssistant = RotationAssistant2
        Me.pageImageViewer.SelectedAnnotation = Nothing
        Me.pageImageViewer.Size = New System.Drawing.Size(431, 540)
        Me.pageImageViewer.SizeMode = Vintasoft.Imaging.ImageSizeMode.Zoom
        Me.pageImageViewer.TabIndex = 0
        Me.pageImageViewer.Text = "AnnotationViewer1"
        '
        'openImageDialog
        '
        Me.openImageDialog.FilterIndex = 4
        '
        'DockManager1
        '
        Me.DockManager1.Form = Me
        Me.DockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.DockPanel1, Me.DockPanel2})
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'DockPanel1
        '
        Me.DockPanel1.Controls.Add(Me.DockPanel1_Container)
        Me.DockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.DockPanel1.ID = New System.Guid("fc97e842-965f-4d47-9539-41345474c865")
        Me.DockPanel1.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel1.Name = "DockPanel1"
        Me.DockPanel1.OriginalSize = New System.Drawing.Size(200, 200)
        Me.DockPanel1.Size = New System.Drawing.Size(200, 540)
        Me.DockPanel1.Text = "Image List"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.grdThumbs)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(4, 23)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(192, 513)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'grdThumbs
        '
        Me.grdThumbs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdThumbs.Location = New System.Drawing.Point(0, 0)
        Me.grdThumbs.MainView = Me.LayoutViewThumbs
        Me.grdThumbs.Name = "grdThumbs"
        Me.grdThumbs.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repedtImage})
        Me.grdThumbs.Size = New System.Drawing.Size(192, 513)
        Me.grdThumbs.TabIndex = 1
        Me.grdThumbs.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.LayoutViewThumbs})
        '
        'LayoutViewThumbs
        '
        Me.LayoutViewThumbs.CardHorzInterval = 0
        Me.LayoutViewThumbs.CardMinSize = New System.Drawing.Size(120, 145)
        Me.LayoutViewThumbs.CardVertInterval = 4
        Me.LayoutViewThumbs.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {Me.colImage, Me.colCreation, Me.colFullName, Me.colEdited, Me.colFileName})
        Me.LayoutViewThumbs.GridControl = Me.grdThumbs
        Me.LayoutViewThumbs.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_LayoutViewColumn1_1, Me.layoutViewField_LayoutViewColumn1_2, Me.layoutViewField_LayoutViewColumn1_3})
        Me.LayoutViewThumbs.Name = "LayoutViewThumbs"
        Me.LayoutViewThumbs.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutViewThumbs.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutViewThumbs.OptionsBehavior.Editable = False
        Me.LayoutViewThumbs.OptionsView.CardArrangeRule = DevExpress.XtraGrid.Views.Layout.LayoutCardArrangeRule.AllowPartialCards
        Me.LayoutViewThumbs.OptionsView.ShowCardCaption = False
        Me.LayoutViewThumbs.OptionsView.ShowCardExpandButton = False
        Me.LayoutViewThumbs.OptionsView.ShowCardLines = False
        Me.LayoutViewThumbs.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.LayoutViewThumbs.OptionsView.ShowHeaderPanel = False
        Me.LayoutViewThumbs.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.Column
        Me.LayoutViewThumbs.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colCreation, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.LayoutViewThumbs.TemplateCard = Me.LayoutViewCard1
        '
        'colImage
        '
        Me.colImage.Caption = "LayoutViewColumn1"
        Me.colImage.ColumnEdit = Me.repedtImage
        Me.colImage.FieldName = "ImageData"
        Me.colImage.LayoutViewField = Me.layoutViewField_LayoutViewColumn1
        Me.colImage.Name = "colImage"
        Me.colImage.OptionsColumn.AllowEdit = False
        Me.colImage.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colImage.OptionsColumn.AllowIncrementalSearch = False
        Me.colImage.OptionsColumn.AllowMove = False
        Me.colImage.OptionsField.SortFilterButtonShowMode = DevExpress.XtraGrid.Views.Layout.SortFilterButtonShowMode.Nowhere
        Me.colImage.OptionsFilter.AllowAutoFilter = False
        Me.colImage.OptionsFilter.AllowFilter = False
        '
        'repedtImage
        '
        Me.repedtImage.Name = "repedtImage"
        Me.repedtImage.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        '
        'layoutViewField_LayoutViewColumn1
        '
        Me.layoutViewField_LayoutViewColumn1.EditorPreferredWidth = 96
        Me.layoutViewField_LayoutViewColumn1.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_LayoutViewColumn1.MaxSize = New System.Drawing.Size(100, 100)
        Me.layoutViewField_LayoutViewColumn1.MinSize = New System.Drawing.Size(100, 100)
        Me.layoutViewField_LayoutViewColumn1.Name = "layoutViewField_LayoutViewColumn1"
        Me.layoutViewField_LayoutViewColumn1.Size = New System.Drawing.Size(119, 100)
        Me.layoutViewField_LayoutViewColumn1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutViewField_LayoutViewColumn1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layoutViewField_LayoutViewColumn1.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_LayoutViewColumn1.TextToControlDistance = 0
        Me.layoutViewField_LayoutViewColumn1.TextVisible = False
        '
        'colCreation
        '
        Me.colCreation.AppearanceCell.Options.UseTextOptions = True
        Me.colCreation.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCreation.Caption = "LayoutViewColumn2"
        Me.colCreation.FieldName = "CreationDateTime"
        Me.colCreation.LayoutViewField = Me.layoutViewField_LayoutViewColumn2
        Me.colCreation.Name = "colCreation"
        Me.colCreation.OptionsColumn.AllowEdit = False
        Me.colCreation.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colCreation.OptionsColumn.AllowIncrementalSearch = False
        Me.colCreation.OptionsColumn.AllowMove = False
        Me.colCreation.OptionsColumn.AllowShowHide = False
        Me.colCreation.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.colCreation.OptionsField.SortFilterButtonShowMode = DevExpress.XtraGrid.Views.Layout.SortFilterButtonShowMode.Nowhere
        Me.colCreation.OptionsFilter.AllowAutoFilter = False
        Me.colCreation.OptionsFilter.AllowFilter = False
        '
        'layoutViewField_LayoutViewColumn2
        '
        Me.layoutViewField_LayoutViewColumn2.EditorPreferredWidth = 96
        Me.layoutViewField_LayoutViewColumn2.Location = New System.Drawing.Point(0, 100)
        Me.layoutViewField_LayoutViewColumn2.MaxSize = New System.Drawing.Size(0, 24)
        Me.layoutViewField_LayoutViewColumn2.MinSize = New System.Drawing.Size(24, 24)
        Me.layoutViewField_LayoutViewColumn2.Name = "layoutViewField_LayoutViewColumn2"
        Me.layoutViewField_LayoutViewColumn2.Size = New System.Drawing.Size(119, 44)
        Me.layoutViewField_LayoutViewColumn2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutViewField_LayoutViewColumn2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layoutViewField_LayoutViewColumn2.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_LayoutViewColumn2.TextToControlDistance = 0
        Me.layoutViewField_LayoutViewColumn2.TextVisible = False
        '
        'colFullName
        '
        Me.colFullName.Caption = "LayoutViewColumn1"
        Me.colFullName.FieldName = "FullName"
        Me.colFullName.LayoutViewField = Me.layoutViewField_LayoutViewColumn1_1
        Me.colFullName.Name = "colFullName"
        '
        'layoutViewField_LayoutViewColumn1_1
        '
        Me.layoutViewField_LayoutViewColumn1_1.EditorPreferredWidth = 10
        Me.layoutViewField_LayoutViewColumn1_1.Location = New System.Drawing.Point(0, 124)
        Me.layoutViewField_LayoutViewColumn1_1.Name = "layoutViewField_LayoutViewColumn1_1"
        Me.layoutViewField_LayoutViewColumn1_1.Size = New System.Drawing.Size(119, 20)
        Me.layoutViewField_LayoutViewColumn1_1.TextSize = New System.Drawing.Size(100, 20)
        Me.layoutViewField_LayoutViewColumn1_1.TextToControlDistance = 5
        '
        'colEdited
        '
        Me.colEdited.Caption = "LayoutViewColumn1"
        Me.colEdited.FieldName = "LastWriteDateTime"
        Me.colEdited.LayoutViewField = Me.layoutViewField_LayoutViewColumn1_2
        Me.colEdited.Name = "colEdited"
        '
        'layoutViewField_LayoutViewColumn1_2
        '
        Me.layoutViewField_LayoutViewColumn1_2.EditorPreferredWidth = 10
        Me.layoutViewField_LayoutViewColumn1_2.Location = New System.Drawing.Point(0, 124)
        Me.layoutViewField_LayoutViewColumn1_2.Name = "layoutViewField_LayoutViewColumn1_2"
        Me.layoutViewField_LayoutViewColumn1_2.Size = New System.Drawing.Size(119, 20)
        Me.layoutViewField_LayoutViewColumn1_2.TextSize = New System.Drawing.Size(100, 20)
        Me.layoutViewField_LayoutViewColumn1_2.TextToControlDistance = 5
        '
        'colFileName
        '
        Me.colFileName.Caption = "LayoutViewColumn1"
        Me.colFileName.FieldName = "FileName"
        Me.colFileName.LayoutViewField = Me.layoutViewField_LayoutViewColumn1_3
        Me.colFileName.Name = "colFileName"
        '
        'layoutViewField_LayoutViewColumn1_3
        '
        Me.layoutViewField_LayoutViewColumn1_3.EditorPreferredWidth = 10
        Me.layoutViewField_LayoutViewColumn1_3.Location = New System.Drawing.Point(0, 124)
        Me.layoutViewField_LayoutViewColumn1_3.Name = "layoutViewField_LayoutViewColumn1_3"
        Me.layoutViewField_LayoutViewColumn1_3.Size = New System.Drawing.Size(119, 20)
        Me.layoutViewField_LayoutViewColumn1_3.TextSize = New System.Drawing.Size(100, 20)
        Me.layoutViewField_LayoutViewColumn1_3.TextToControlDistance = 5
        '
        'LayoutViewCard1
        '
        Me.LayoutViewCard1.AllowHide = False
        Me.LayoutViewCard1.CustomizationFormText = "TemplateCard"
        Me.LayoutViewCard1.HeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.LayoutViewCard1.GroupBordersVisible = False
        Me.LayoutViewCard1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_LayoutViewColumn1, Me.layoutViewField_LayoutViewColumn2})
        Me.LayoutViewCard1.Name = "LayoutViewCard1"
        Me.LayoutViewCard1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutViewCard1.Text = "TemplateCard"
        '
        'DockPanel2
        '
        Me.DockPanel2.Controls.Add(Me.DockPanel2_Container)
        Me.DockPanel2.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.DockPanel2.ID = New System.Guid("9b511cbd-78b7-40ca-890f-b1d6e7866c00")
        Me.DockPanel2.Location = New System.Drawing.Point(631, 0)
        Me.DockPanel2.Name = "DockPanel2"
        Me.DockPanel2.OriginalSize = New System.Drawing.Size(195, 200)
        Me.DockPanel2.Size = New System.Drawing.Size(195, 540)
        Me.DockPanel2.Text = "Drawing tools"
        '
        'DockPanel2_Container
        '
        Me.DockPanel2_Container.Controls.Add(Me.LayoutControl1)
        Me.DockPanel2_Container.Location = New System.Drawing.Point(4, 23)
        Me.DockPanel2_Container.Name = "DockPanel2_Container"
        Me.DockPanel2_Container.Size = New System.Drawing.Size(187, 513)
        Me.DockPanel2_Container.TabIndex = 0
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnPrint)
        Me.LayoutControl1.Controls.Add(Me.btnSaveAs)
        Me.LayoutControl1.Controls.Add(Me.btnSave)
        Me.LayoutControl1.Controls.Add(Me.btnOpen)
        Me.LayoutControl1.Controls.Add(Me.btnCol3)
        Me.LayoutControl1.Controls.Add(Me.btnCol1)
        Me.LayoutControl1.Controls.Add(Me.btnCol5)
        Me.LayoutControl1.Controls.Add(Me.btnCol9)
        Me.LayoutControl1.Controls.Add(Me.btnCol7)
        Me.LayoutControl1.Controls.Add(Me.btnCol4)
        Me.LayoutControl1.Controls.Add(Me.chkbtnCircle)
        Me.LayoutControl1.Controls.Add(Me.chkbtnText)
        Me.LayoutControl1.Controls.Add(Me.btnLine1)
        Me.LayoutControl1.Controls.Add(Me.btnLine4)
        Me.LayoutControl1.Controls.Add(Me.btnLine2)
        Me.LayoutControl1.Controls.Add(Me.btnLine3)
        Me.LayoutControl1.Controls.Add(Me.chkbtnSquare)
        Me.LayoutControl1.Controls.Add(Me.chkbtnArrow)
        Me.LayoutControl1.Controls.Add(Me.chkbtnSelect)
        Me.LayoutControl1.Controls.Add(Me.chkbtnLine)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(187, 513)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnPrint
        '
        Me.btnPrint.ImageIndex = 3
        Me.btnPrint.ImageList = Me.ImageCollection1
        Me.btnPrint.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPrint.Location = New System.Drawing.Point(134, 10)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(43, 22)
        Me.btnPrint.StyleController = Me.LayoutControl1
        Me.btnPrint.TabIndex = 18
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.TransparentColor = System.Drawing.Color.White
        Me.ImageCollection1.Images.SetKeyName(0, "arrow16.png")
        Me.ImageCollection1.Images.SetKeyName(1, "cut.png")
        Me.ImageCollection1.Images.SetKeyName(2, "open.png")
        Me.ImageCollection1.Images.SetKeyName(3, "printer.png")
        Me.ImageCollection1.Images.SetKeyName(4, "save.png")
        Me.ImageCollection1.Images.SetKeyName(5, "scanner.png")
        Me.ImageCollection1.Images.SetKeyName(6, "selection.png")
        Me.ImageCollection1.Images.SetKeyName(7, "save_as16.png")
        Me.ImageCollection1.Images.SetKeyName(8, "EllipseToolIcon.png")
        Me.ImageCollection1.Images.SetKeyName(9, "LineCapButton.ArrowFilled.End.png")
        Me.ImageCollection1.Images.SetKeyName(10, "LineIcon.png")
        Me.ImageCollection1.Images.SetKeyName(11, "MenuViewZoomInIcon.png")
        Me.ImageCollection1.Images.SetKeyName(12, "MenuViewZoomOutIcon.png")
        Me.ImageCollection1.Images.SetKeyName(13, "PaintBrushToolIcon.png")
        Me.ImageCollection1.Images.SetKeyName(14, "PencilToolIcon.png")
        Me.ImageCollection1.Images.SetKeyName(15, "RectangleToolIcon.png")
        Me.ImageCollection1.Images.SetKeyName(16, "TextToolIcon.png")
        Me.ImageCollection1.Images.SetKeyName(17, "RightArrowBlue.png")
        Me.ImageCollection1.Images.SetKeyName(18, "cursor_n.png")
        Me.ImageCollection1.Images.SetKeyName(19, "add_16.png")
        '
        'btnSaveAs
        '
        Me.btnSaveAs.ImageIndex = 7
        Me.btnSaveAs.ImageList = Me.ImageCollection1
        Me.btnSaveAs.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSaveAs.Location = New System.Drawing.Point(95, 10)
        Me.btnSaveAs.Name = "btnSaveAs"
        Me.btnSaveAs.Size = New System.Drawing.Size(35, 22)
        Me.btnSaveAs.StyleController = Me.LayoutControl1
        Me.btnSaveAs.TabIndex = 17
        '
        'btnSave
        '
        Me.btnSave.ImageIndex = 4
        Me.btnSave.ImageList = Me.ImageCollection1
        Me.btnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(52, 10)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(39, 22)
        Me.btnSave.StyleController = Me.LayoutControl1
        Me.btnSave.TabIndex = 16
        '
        'btnOpen
        '
        Me.btnOpen.ImageIndex = 19
        Me.btnOpen.ImageList = Me.ImageCollection1
        Me.btnOpen.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnOpen.Location = New System.Drawing.Point(10, 10)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(38, 22)
        Me.btnOpen.StyleController = Me.LayoutControl1
        Me.btnOpen.TabIndex = 15
        Me.btnOpen.ToolTip = "Add new Body Chart image"
        '
        'btnCol3
        '
        Me.btnCol3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCol3.Appearance.Options.UseBackColor = True
        Me.btnCol3.GroupIndex = 1
        Me.btnCol3.Location = New System.Drawing.Point(94, 44)
        Me.btnCol3.MinimumSize = New System.Drawing.Size(0, 30)
        Me.btnCol3.Name = "btnCol3"
        Me.btnCol3.Size = New System.Drawing.Size(75, 30)
        Me.btnCol3.StyleController = Me.LayoutControl1
        Me.btnCol3.TabIndex = 14
        Me.btnCol3.TabStop = False
        '
        'btnCol1
        '
        Me.btnCol1.Appearance.BackColor = System.Drawing.Color.Black
        Me.btnCol1.Appearance.Options.UseBackColor = True
        Me.btnCol1.Checked = True
        Me.btnCol1.GroupIndex = 1
        Me.btnCol1.Location = New System.Drawing.Point(18, 44)
        Me.btnCol1.MinimumSize = New System.Drawing.Size(0, 30)
        Me.btnCol1.Name = "btnCol1"
        Me.btnCol1.Size = New System.Drawing.Size(72, 30)
        Me.btnCol1.StyleController = Me.LayoutControl1
        Me.btnCol1.TabIndex = 13
        '
        'btnCol5
        '
        Me.btnCol5.Appearance.BackColor = System.Drawing.Color.Blue
        Me.btnCol5.Appearance.Options.UseBackColor = True
        Me.btnCol5.GroupIndex = 1
        Me.btnCol5.Location = New System.Drawing.Point(94, 78)
        Me.btnCol5.MinimumSize = New System.Drawing.Size(0, 30)
        Me.btnCol5.Name = "btnCol5"
        Me.btnCol5.Size = New System.Drawing.Size(75, 30)
        Me.btnCol5.StyleController = Me.LayoutControl1
        Me.btnCol5.TabIndex = 13
        Me.btnCol5.TabStop = False
        '
        'btnCol9
        '
        Me.btnCol9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCol9.Appearance.Options.UseBackColor = True
        Me.btnCol9.GroupIndex = 1
        Me.btnCol9.Location = New System.Drawing.Point(94, 112)
        Me.btnCol9.MinimumSize = New System.Drawing.Size(0, 30)
        Me.btnCol9.Name = "btnCol9"
        Me.btnCol9.Size = New System.Drawing.Size(75, 30)
        Me.btnCol9.StyleController = Me.LayoutControl1
        Me.btnCol9.TabIndex = 13
        Me.btnCol9.TabStop = False
        '
        'btnCol7
        '
        Me.btnCol7.Appearance.BackColor = System.Drawing.Color.Yellow
        Me.btnCol7.Appearance.Options.UseBackColor = True
        Me.btnCol7.GroupIndex = 1
        Me.btnCol7.Location = New System.Drawing.Point(18, 112)
        Me.btnCol7.MinimumSize = New System.Drawing.Size(0, 30)
        Me.btnCol7.Name = "btnCol7"
        Me.btnCol7.Size = New System.Drawing.Size(72, 30)
        Me.btnCol7.StyleController = Me.LayoutControl1
        Me.btnCol7.TabIndex = 13
        Me.btnCol7.TabStop = False
        '
        'btnCol4
        '
        Me.btnCol4.Appearance.BackColor = System.Drawing.Color.Red
        Me.btnCol4.Appearance.Options.UseBackColor = True
        Me.btnCol4.GroupIndex = 1
        Me.btnCol4.Location = New System.Drawing.Point(18, 78)
        Me.btnCol4.MinimumSize = New System.Drawing.Size(0, 30)
        Me.btnCol4.Name = "btnCol4"
        Me.btnCol4.Size = New System.Drawing.Size(72, 30)
        Me.btnCol4.StyleController = Me.LayoutControl1
        Me.btnCol4.TabIndex = 13
        Me.btnCol4.TabStop = False
        '
        'chkbtnCircle
        '
        Me.chkbtnCircle.Appearance.BackColor = System.Drawing.Color.White
        Me.chkbtnCircle.Appearance.Options.UseBackColor = True
        Me.chkbtnCircle.GroupIndex = 2
        Me.chkbtnCircle.ImageIndex = 8
        Me.chkbtnCircle.ImageList = Me.ImageCollection1
        Me.chkbtnCircle.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.chkbtnCircle.Location = New System.Drawing.Point(119, 162)
        Me.chkbtnCircle.MinimumSize = New System.Drawing.Size(0, 30)
        Me.chkbtnCircle.Name = "chkbtnCircle"
        Me.chkbtnCircle.Size = New System.Drawing.Size(50, 30)
        Me.chkbtnCircle.StyleController = Me.LayoutControl1
        Me.chkbtnCircle.TabIndex = 13
        Me.chkbtnCircle.TabStop = False
        '
        'chkbtnText
        '
        Me.chkbtnText.Appearance.BackColor = System.Drawing.Color.White
        Me.chkbtnText.Appearance.Options.UseBackColor = True
        Me.chkbtnText.GroupIndex = 2
        Me.chkbtnText.ImageIndex = 16
        Me.chkbtnText.ImageList = Me.ImageCollection1
        Me.chkbtnText.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.chkbtnText.Location = New System.Drawing.Point(18, 196)
        Me.chkbtnText.MinimumSize = New System.Drawing.Size(0, 30)
        Me.chkbtnText.Name = "chkbtnText"
        Me.chkbtnText.Size = New System.Drawing.Size(48, 30)
        Me.chkbtnText.StyleController = Me.LayoutControl1
        Me.chkbtnText.TabIndex = 13
        Me.chkbtnText.TabStop = False
        '
        'btnLine1
        '
        Me.btnLine1.Appearance.BackColor = System.Drawing.Color.White
        Me.btnLine1.Appearance.Options.UseBackColor = True
        Me.btnLine1.Checked = True
        Me.btnLine1.GroupIndex = 3
        Me.btnLine1.ImageList = Me.ImageCollection1
        Me.btnLine1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnLine1.Location = New System.Drawing.Point(18, 246)
        Me.btnLine1.MinimumSize = New System.Drawing.Size(0, 30)
        Me.btnLine1.Name = "btnLine1"
        Me.btnLine1.Size = New System.Drawing.Size(35, 30)
        Me.btnLine1.StyleController = Me.LayoutControl1
        Me.btnLine1.TabIndex = 13
        Me.btnLine1.Tag = "1"
        '
        'btnLine4
        '
        Me.btnLine4.Appearance.BackColor = System.Drawing.Color.White
        Me.btnLine4.Appearance.Options.UseBackColor = True
        Me.btnLine4.GroupIndex = 3
        Me.btnLine4.ImageList = Me.ImageCollection1
        Me.btnLine4.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnLine4.Location = New System.Drawing.Point(134, 246)
        Me.btnLine4.MinimumSize = New System.Drawing.Size(0, 30)
        Me.btnLine4.Name = "btnLine4"
        Me.btnLine4.Size = New System.Drawing.Size(35, 30)
        Me.btnLine4.StyleController = Me.LayoutControl1
        Me.btnLine4.TabIndex = 13
        Me.btnLine4.TabStop = False
        Me.btnLine4.Tag = "4"
        '
        'btnLine2
        '
        Me.btnLine2.Appearance.BackColor = System.Drawing.Color.White
        Me.btnLine2.Appearance.Options.UseBackColor = True
        Me.btnLine2.GroupIndex = 3
        Me.btnLine2.ImageList = Me.ImageCollection1
        Me.btnLine2.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnLine2.Location = New System.Drawing.Point(57, 246)
        Me.btnLine2.MinimumSize = New System.Drawing.Size(0, 30)
        Me.btnLine2.Name = "btnLine2"
        Me.btnLine2.Size = New System.Drawing.Size(35, 30)
        Me.btnLine2.StyleController = Me.LayoutControl1
        Me.btnLine2.TabIndex = 13
        Me.btnLine2.TabStop = False
        Me.btnLine2.Tag = "2"
        '
        'btnLine3
        '
        Me.btnLine3.Appearance.BackColor = System.Drawing.Color.White
        Me.btnLine3.Appearance.Options.UseBackColor = True
        Me.btnLine3.GroupIndex = 3
        Me.btnLine3.ImageList = Me.ImageCollection1
        Me.btnLine3.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnLine3.Location = New System.Drawing.Point(96, 246)
        Me.btnLine3.MinimumSize = New System.Drawing.Size(0, 30)
        Me.btnLine3.Name = "btnLine3"
        Me.btnLine3.Size = New System.Drawing.Size(34, 30)
        Me.btnLine3.StyleController = Me.LayoutControl1
        Me.btnLine3.TabIndex = 13
        Me.btnLine3.TabStop = False
        Me.btnLine3.Tag = "3"
        '
        'chkbtnSquare
        '
        Me.chkbtnSquare.Appearance.BackColor = System.Drawing.Color.White
        Me.chkbtnSquare.Appearance.Options.UseBackColor = True
        Me.chkbtnSquare.GroupIndex = 2
        Me.chkbtnSquare.ImageIndex = 15
        Me.chkbtnSquare.ImageList = Me.ImageCollection1
        Me.chkbtnSquare.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.chkbtnSquare.Location = New System.Drawing.Point(119, 196)
        Me.chkbtnSquare.MinimumSize = New System.Drawing.Size(0, 30)
        Me.chkbtnSquare.Name = "chkbtnSquare"
        Me.chkbtnSquare.Size = New System.Drawing.Size(50, 30)
        Me.chkbtnSquare.StyleController = Me.LayoutControl1
        Me.chkbtnSquare.TabIndex = 13
        Me.chkbtnSquare.TabStop = False
        '
        'chkbtnArrow
        '
        Me.chkbtnArrow.Appearance.BackColor = System.Drawing.Color.White
        Me.chkbtnArrow.Appearance.Options.UseBackColor = True
        Me.chkbtnArrow.GroupIndex = 2
        Me.chkbtnArrow.ImageIndex = 17
        Me.chkbtnArrow.ImageList = Me.ImageCollection1
        Me.chkbtnArrow.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.chkbtnArrow.Location = New System.Drawing.Point(70, 162)
        Me.chkbtnArrow.MinimumSize = New System.Drawing.Size(0, 30)
        Me.chkbtnArrow.Name = "chkbtnArrow"
        Me.chkbtnArrow.Size = New System.Drawing.Size(45, 30)
        Me.chkbtnArrow.StyleController = Me.LayoutControl1
        Me.chkbtnArrow.TabIndex = 13
        Me.chkbtnArrow.TabStop = False
        '
        'chkbtnSelect
        '
        Me.chkbtnSelect.Appearance.BackColor = System.Drawing.Color.White
        Me.chkbtnSelect.Appearance.Options.UseBackColor = True
        Me.chkbtnSelect.Checked = True
        Me.chkbtnSelect.GroupIndex = 2
        Me.chkbtnSelect.ImageIndex = 18
        Me.chkbtnSelect.ImageList = Me.ImageCollection1
        Me.chkbtnSelect.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.chkbtnSelect.Location = New System.Drawing.Point(18, 162)
        Me.chkbtnSelect.MinimumSize = New System.Drawing.Size(0, 30)
        Me.chkbtnSelect.Name = "chkbtnSelect"
        Me.chkbtnSelect.Size = New System.Drawing.Size(48, 30)
        Me.chkbtnSelect.StyleController = Me.LayoutControl1
        Me.chkbtnSelect.TabIndex = 13
        '
        'chkbtnLine
        '
        Me.chkbtnLine.Appearance.BackColor = System.Drawing.Color.White
        Me.chkbtnLine.Appearance.Options.UseBackColor = True
        Me.chkbtnLine.GroupIndex = 2
        Me.chkbtnLine.ImageIndex = 10
        Me.chkbtnLine.ImageList = Me.ImageCollection1
        Me.chkbtnLine.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.chkbtnLine.Location = New System.Drawing.Point(70, 196)
        Me.chkbtnLine.MinimumSize = New System.Drawing.Size(0, 30)
        Me.chkbtnLine.Name = "chkbtnLine"
        Me.chkbtnLine.Size = New System.Drawing.Size(45, 30)
        Me.chkbtnLine.StyleController = Me.LayoutControl1
        Me.chkbtnLine.TabIndex = 13
        Me.chkbtnLine.TabStop = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.LayoutControlItem13})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 8, 8)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(187, 513)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem9, Me.LayoutControlItem7})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(171, 118)
        Me.LayoutControlGroup2.Text = "Colour Selection"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnCol3
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(76, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(79, 34)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnCol1
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(76, 34)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnCol4
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(76, 34)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnCol7
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 68)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(76, 34)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnCol5
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(76, 34)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(79, 34)
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnCol9
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(76, 68)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(79, 34)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Tools"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem15, Me.LayoutControlItem10, Me.LayoutControlItem14, Me.LayoutControlItem19})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(171, 84)
        Me.LayoutControlGroup3.Text = "Tools"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkbtnSelect
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(52, 34)
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.chkbtnCircle
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(101, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(54, 34)
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.chkbtnArrow
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(52, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(49, 34)
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chkbtnLine
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(52, 34)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(49, 34)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.chkbtnSquare
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(101, 34)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(54, 34)
        Me.LayoutControlItem14.Text = "LayoutControlItem14"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.chkbtnText
        Me.LayoutControlItem19.CustomizationFormText = "LayoutControlItem19"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(52, 34)
        Me.LayoutControlItem19.Text = "LayoutControlItem19"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextToControlDistance = 0
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "Line Width"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 228)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(171, 269)
        Me.LayoutControlGroup4.Text = "Line Width"
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.btnLine3
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(78, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(38, 253)
        Me.LayoutControlItem17.Text = "LayoutControlItem17"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.btnLine1
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(39, 253)
        Me.LayoutControlItem20.Text = "LayoutControlItem20"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.btnLine2
        Me.LayoutControlItem21.CustomizationFormText = "LayoutControlItem21"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(39, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(39, 253)
        Me.LayoutControlItem21.Text = "LayoutControlItem21"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextToControlDistance = 0
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.btnLine4
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(116, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(39, 253)
        Me.LayoutControlItem22.Text = "LayoutControlItem22"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnOpen
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnSave
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(42, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(43, 26)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnSaveAs
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(85, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(39, 26)
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.btnPrint
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(124, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(47, 26)
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'imagePrintDocument1
        '
        Me.imagePrintDocument1.Center = False
        Me.imagePrintDocument1.DocumentName = "MP_BodyChart"
        Me.imagePrintDocument1.ImageMargin = 0
        Me.imagePrintDocument1.PrintScaleMode = Vintasoft.Imaging.Print.PrintScaleMode.BestFit
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.imagePrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'BodyChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pageImageViewer)
        Me.Controls.Add(Me.DockPanel2)
        Me.Controls.Add(Me.DockPanel1)
        Me.Name = "BodyChart"
        Me.Size = New System.Drawing.Size(826, 540)
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPanel1.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.grdThumbs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewThumbs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repedtImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPanel2.ResumeLayout(False)
        Me.DockPanel2_Container.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pageImageViewer As Vintasoft.Annotation.AnnotationViewer
    Private WithEvents saveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Private WithEvents openImageDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents DockManager1 As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents DockPanel2 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel2_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnCol3 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents chkbtnLine As DevExpress.XtraEditors.CheckButton
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DockPanel1 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents btnCol1 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btnCol5 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btnCol9 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btnCol7 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btnCol4 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents chkbtnCircle As DevExpress.XtraEditors.CheckButton
    Friend WithEvents chkbtnText As DevExpress.XtraEditors.CheckButton
    Friend WithEvents chkbtnSquare As DevExpress.XtraEditors.CheckButton
    Friend WithEvents chkbtnArrow As DevExpress.XtraEditors.CheckButton
    Friend WithEvents chkbtnSelect As DevExpress.XtraEditors.CheckButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents btnLine3 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnLine1 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btnLine4 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btnLine2 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSaveAs As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOpen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents imagePrintDocument1 As Vintasoft.Imaging.Print.ImagePrintDocument
    Friend WithEvents grdThumbs As DevExpress.XtraGrid.GridControl
    Friend WithEvents LayoutViewThumbs As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents colImage As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents repedtImage As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents colCreation As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_LayoutViewColumn1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_LayoutViewColumn2 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents LayoutViewCard1 As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents colFullName As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_LayoutViewColumn1_1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colEdited As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_LayoutViewColumn1_2 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colFileName As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_LayoutViewColumn1_3 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog
End Class
End Namespace
