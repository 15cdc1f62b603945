Namespace vellaLix.UI
Partial Class TemplateEditorDX
    Inherits DevExpress.XtraEditors.XtraForm
    Implements MPPresenter.ITemplateEditorTX

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TemplateEditorDX))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.UnprotectDocumentItem1.Id = 251
        Me.UnprotectDocumentItem1.Name = "UnprotectDocumentItem1"
        Me.beiLabelTemplates.Caption = "Existing Label Template     "
        Me.beiLabelTemplates.Edit = Me.repoLabelTemplates
        Me.beiLabelTemplates.EditWidth = 150
        Me.beiLabelTemplates.Glyph = CType(resources.GetObject("beiLabelTemplates.Glyph"), System.Drawing.Image)
        Me.beiLabelTemplates.Id = 254
        Me.beiLabelTemplates.Name = "beiLabelTemplates"
        Me.repoLabelTemplates.AutoHeight = False
        Me.repoLabelTemplates.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repoLabelTemplates.Name = "repoLabelTemplates"
        Me.repoLabelTemplates.NullText = ""
        Me.repoLabelTemplates.NullValuePrompt = "Select..."
        Me.repoLabelTemplates.NullValuePromptShowForEmptyValue = True
        Me.bar.Caption = "OR"
        Me.bar.Id = 255
        Me.bar.Name = "bar"
        Me.bar.TextAlignment = System.Drawing.StringAlignment.Center
        Me.BarButtonGroup10.Caption = "BarButtonGroup10"
        Me.BarButtonGroup10.Id = 256
        Me.BarButtonGroup10.Name = "BarButtonGroup10"
        Me.bciShowTheBorders.Caption = "Show Borders"
        Me.bciShowTheBorders.Glyph = CType(resources.GetObject("bciShowTheBorders.Glyph"), System.Drawing.Image)
        Me.bciShowTheBorders.GlyphDisabled = CType(resources.GetObject("bciShowTheBorders.GlyphDisabled"), System.Drawing.Image)
        Me.bciShowTheBorders.Id = 259
        Me.bciShowTheBorders.Name = "bciShowTheBorders"
        Me.BarSubItem1.Caption = "BarSubItem1"
        Me.BarSubItem1.Id = 261
        Me.BarSubItem1.Name = "BarSubItem1"
        Me.ChangeSectionPageOrientationItem1.Id = 262
        Me.ChangeSectionPageOrientationItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetPortraitPageOrientationItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetLandscapePageOrientationItem1)})
        Me.ChangeSectionPageOrientationItem1.Name = "ChangeSectionPageOrientationItem1"
        Me.ChangeSectionPaperKindItem1.Id = 263
        Me.ChangeSectionPaperKindItem1.Name = "ChangeSectionPaperKindItem1"
        Me.btnSaveToClientRecord.Caption = "Save to Client Record"
        Me.btnSaveToClientRecord.Glyph = CType(resources.GetObject("btnSaveToClientRecord.Glyph"), System.Drawing.Image)
        Me.btnSaveToClientRecord.Id = 264
        Me.btnSaveToClientRecord.LargeGlyph = CType(resources.GetObject("btnSaveToClientRecord.LargeGlyph"), System.Drawing.Image)
        Me.btnSaveToClientRecord.Name = "btnSaveToClientRecord"
        Me.btnSaveToComputer.Caption = "Save to Computer"
        Me.btnSaveToComputer.Id = 265
        Me.btnSaveToComputer.LargeGlyph = CType(resources.GetObject("btnSaveToComputer.LargeGlyph"), System.Drawing.Image)
        Me.btnSaveToComputer.Name = "btnSaveToComputer"
        Me.btnSaveToComputer.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.HeaderFooterToolsRibbonPageCategory1.Color = System.Drawing.Color.FromArgb(38, 176, 35)
        Me.HeaderFooterToolsRibbonPageCategory1.Control = Me.RichEditControl
        Me.HeaderFooterToolsRibbonPageCategory1.MergeOrder = 1
        Me.HeaderFooterToolsRibbonPageCategory1.Name = "HeaderFooterToolsRibbonPageCategory1"
        Me.HeaderFooterToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.HeaderFooterToolsDesignRibbonPage1})
        Me.HeaderFooterToolsDesignRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.HeaderFooterToolsDesignNavigationRibbonPageGroup1, Me.HeaderFooterToolsDesignOptionsRibbonPageGroup1, Me.HeaderFooterToolsDesignCloseRibbonPageGroup1})
        Me.HeaderFooterToolsDesignRibbonPage1.MergeOrder = 0
        Me.HeaderFooterToolsDesignRibbonPage1.Name = "HeaderFooterToolsDesignRibbonPage1"
        Me.HeaderFooterToolsDesignNavigationRibbonPageGroup1.ItemLinks.Add(Me.GoToPageHeaderItem1)
        Me.HeaderFooterToolsDesignNavigationRibbonPageGroup1.ItemLinks.Add(Me.GoToPageFooterItem1)
        Me.HeaderFooterToolsDesignNavigationRibbonPageGroup1.ItemLinks.Add(Me.GoToNextHeaderFooterItem1)
        Me.HeaderFooterToolsDesignNavigationRibbonPageGroup1.ItemLinks.Add(Me.GoToPreviousHeaderFooterItem1)
        Me.HeaderFooterToolsDesignNavigationRibbonPageGroup1.ItemLinks.Add(Me.ToggleLinkToPreviousItem1)
        Me.HeaderFooterToolsDesignNavigationRibbonPageGroup1.Name = "HeaderFooterToolsDesignNavigationRibbonPageGroup1"
        Me.HeaderFooterToolsDesignOptionsRibbonPageGroup1.ItemLinks.Add(Me.ToggleDifferentFirstPageItem1)
        Me.HeaderFooterToolsDesignOptionsRibbonPageGroup1.ItemLinks.Add(Me.ToggleDifferentOddAndEvenPagesItem1)
        Me.HeaderFooterToolsDesignOptionsRibbonPageGroup1.Name = "HeaderFooterToolsDesignOptionsRibbonPageGroup1"
        Me.HeaderFooterToolsDesignCloseRibbonPageGroup1.ItemLinks.Add(Me.ClosePageHeaderFooterItem1)
        Me.HeaderFooterToolsDesignCloseRibbonPageGroup1.Name = "HeaderFooterToolsDesignCloseRibbonPageGroup1"
        Me.TableToolsRibbonPageCategory1.Color = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.TableToolsRibbonPageCategory1.Control = Me.RichEditControl
        Me.TableToolsRibbonPageCategory1.MergeOrder = 2
        Me.TableToolsRibbonPageCategory1.Name = "TableToolsRibbonPageCategory1"
        Me.TableToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.TableDesignRibbonPage1, Me.TableLayoutRibbonPage1})
        Me.TableDesignRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.TableStylesRibbonPageGroup1, Me.TableDrawBordersRibbonPageGroup1})
        Me.TableDesignRibbonPage1.MergeOrder = 0
        Me.TableDesignRibbonPage1.Name = "TableDesignRibbonPage1"
        Me.TableStylesRibbonPageGroup1.ItemLinks.Add(Me.ChangeTableCellsShadingItem1)
        Me.TableStylesRibbonPageGroup1.ItemLinks.Add(Me.ChangeTableBordersItem1)
        Me.TableStylesRibbonPageGroup1.Name = "TableStylesRibbonPageGroup1"
        Me.TableDrawBordersRibbonPageGroup1.ItemLinks.Add(Me.ChangeTableBorderLineStyleItem1)
        Me.TableDrawBordersRibbonPageGroup1.ItemLinks.Add(Me.ChangeTableBorderLineWeightItem1)
        Me.TableDrawBordersRibbonPageGroup1.ItemLinks.Add(Me.ChangeTableBorderColorItem1)
        Me.TableDrawBordersRibbonPageGroup1.Name = "TableDrawBordersRibbonPageGroup1"
        Me.TableLayoutRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.TableTableRibbonPageGroup1, Me.TableRowsAndColumnsRibbonPageGroup1, Me.TableMergeRibbonPageGroup1, Me.TableCellSizeRibbonPageGroup1, Me.TableAlignmentRibbonPageGroup1})
        Me.TableLayoutRibbonPage1.MergeOrder = 1
        Me.TableLayoutRibbonPage1.Name = "TableLayoutRibbonPage1"
        Me.TableTableRibbonPageGroup1.ItemLinks.Add(Me.SelectTableElementsItem1)
        Me.TableTableRibbonPageGroup1.ItemLinks.Add(Me.ToggleShowTableGridLinesItem1)
        Me.TableTableRibbonPageGroup1.ItemLinks.Add(Me.ShowTablePropertiesFormItem1)
        Me.TableTableRibbonPageGroup1.Name = "TableTableRibbonPageGroup1"
        Me.TableRowsAndColumnsRibbonPageGroup1.ItemLinks.Add(Me.DeleteTableElementsItem1)
        Me.TableRowsAndColumnsRibbonPageGroup1.ItemLinks.Add(Me.InsertTableRowAboveItem1)
        Me.TableRowsAndColumnsRibbonPageGroup1.ItemLinks.Add(Me.InsertTableRowBelowItem1)
        Me.TableRowsAndColumnsRibbonPageGroup1.ItemLinks.Add(Me.InsertTableColumnToLeftItem1)
        Me.TableRowsAndColumnsRibbonPageGroup1.ItemLinks.Add(Me.InsertTableColumnToRightItem1)
        Me.TableRowsAndColumnsRibbonPageGroup1.Name = "TableRowsAndColumnsRibbonPageGroup1"
        Me.TableMergeRibbonPageGroup1.ItemLinks.Add(Me.MergeTableCellsItem1)
        Me.TableMergeRibbonPageGroup1.ItemLinks.Add(Me.ShowSplitTableCellsForm1)
        Me.TableMergeRibbonPageGroup1.ItemLinks.Add(Me.SplitTableItem1)
        Me.TableMergeRibbonPageGroup1.Name = "TableMergeRibbonPageGroup1"
        Me.TableCellSizeRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableAutoFitItem1)
        Me.TableCellSizeRibbonPageGroup1.Name = "TableCellSizeRibbonPageGroup1"
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsTopLeftAlignmentItem1)
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsMiddleLeftAlignmentItem1)
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsBottomLeftAlignmentItem1)
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsTopCenterAlignmentItem1)
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsMiddleCenterAlignmentItem1)
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsBottomCenterAlignmentItem1)
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsTopRightAlignmentItem1)
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsMiddleRightAlignmentItem1)
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsBottomRightAlignmentItem1)
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ShowTableOptionsFormItem1)
        Me.TableAlignmentRibbonPageGroup1.Name = "TableAlignmentRibbonPageGroup1"
        Me.pgeLetters.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.pgeGrpLetterEditor, Me.pgegrpTemplate})
        Me.pgeLetters.MergeOrder = 0
        Me.pgeLetters.Name = "pgeLetters"
        Me.pgeLetters.Tag = "Letters"
        Me.pgeLetters.Text = "Letters"
        Me.pgeGrpLetterEditor.ItemLinks.Add(Me.btnNewDocument)
        Me.pgeGrpLetterEditor.ItemLinks.Add(Me.btnOpenFile)
        Me.pgeGrpLetterEditor.ItemLinks.Add(Me.btnSaveToClientRecord, True)
        Me.pgeGrpLetterEditor.ItemLinks.Add(Me.btnSaveToComputer, True)
        Me.pgeGrpLetterEditor.ItemLinks.Add(Me.PrintItem1, True)
        Me.pgeGrpLetterEditor.ItemLinks.Add(Me.QuickPrintItem1)
        Me.pgeGrpLetterEditor.ItemLinks.Add(Me.PrintPreviewItem1)
        Me.pgeGrpLetterEditor.ItemLinks.Add(Me.btnEmailAsAttachment, True)
        Me.pgeGrpLetterEditor.ItemLinks.Add(Me.btnSendSecurely)
        Me.pgeGrpLetterEditor.ItemLinks.Add(Me.btnEmail, True)
        Me.pgeGrpLetterEditor.ItemLinks.Add(Me.barbtnitmManageTemplates)
        Me.pgeGrpLetterEditor.ItemLinks.Add(Me.barbtnitmSaveAsTemplate)
        Me.pgeGrpLetterEditor.ItemLinks.Add(Me.UndoItem1, True)
        Me.pgeGrpLetterEditor.ItemLinks.Add(Me.RedoItem1)
        Me.pgeGrpLetterEditor.MergeOrder = 1
        Me.pgeGrpLetterEditor.Name = "pgeGrpLetterEditor"
        Me.pgeGrpLetterEditor.Text = "Letter Editor"
        Me.pgegrpTemplate.ItemLinks.Add(Me.ddTemplatesContainer)
        Me.pgegrpTemplate.ItemLinks.Add(Me.ddClientsContainer)
        Me.pgegrpTemplate.ItemLinks.Add(Me.ddAppointmentsContainer)
        Me.pgegrpTemplate.ItemLinks.Add(Me.btnMerge, True)
        Me.pgegrpTemplate.ItemLinks.Add(Me.barbtnitmReloadTemplateSmall)
        Me.pgegrpTemplate.ItemLinks.Add(Me.btnRefresh)
        Me.pgegrpTemplate.MergeOrder = 2
        Me.pgegrpTemplate.Name = "pgegrpTemplate"
        Me.pgegrpTemplate.Text = "Templates"
        Me.HomeRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.ClipboardRibbonPageGroup1, Me.FontRibbonPageGroup1, Me.ParagraphRibbonPageGroup1, Me.pgegrpSpelling, Me.pgeGrpInsert, Me.StylesRibbonPageGroup1, Me.EditingRibbonPageGroup1})
        Me.HomeRibbonPage1.MergeOrder = 1
        Me.HomeRibbonPage1.Name = "HomeRibbonPage1"
        Me.HomeRibbonPage1.Text = "Edit"
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(Me.PasteItem1)
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(Me.CutItem1)
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(Me.CopyItem1)
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(Me.PasteSpecialItem1)
        Me.ClipboardRibbonPageGroup1.Name = "ClipboardRibbonPageGroup1"
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup3)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup4)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup5)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ChangeTextCaseItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ClearFormattingItem1)
        Me.FontRibbonPageGroup1.Name = "FontRibbonPageGroup1"
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup6)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup7)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup8)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup9)
        Me.ParagraphRibbonPageGroup1.Name = "ParagraphRibbonPageGroup1"
        Me.pgegrpSpelling.ItemLinks.Add(Me.barbtnitmSpellCheck)
        Me.pgegrpSpelling.ItemLinks.Add(Me.bciCheckAsTyped)
        Me.pgegrpSpelling.Name = "pgegrpSpelling"
        Me.pgegrpSpelling.Text = "Spelling"
        Me.pgeGrpInsert.ItemLinks.Add(Me.barbtnitmCurrentUsername)
        Me.pgeGrpInsert.ItemLinks.Add(Me.btnInsertDateTime1)
        Me.pgeGrpInsert.ItemLinks.Add(Me.baritmDayOfWeek)
        Me.pgeGrpInsert.Name = "pgeGrpInsert"
        Me.pgeGrpInsert.Text = "Insert"
        Me.StylesRibbonPageGroup1.ItemLinks.Add(Me.GalleryChangeStyleItem1)
        Me.StylesRibbonPageGroup1.Name = "StylesRibbonPageGroup1"
        Me.EditingRibbonPageGroup1.ItemLinks.Add(Me.FindItem1)
        Me.EditingRibbonPageGroup1.ItemLinks.Add(Me.ReplaceItem1)
        Me.EditingRibbonPageGroup1.Name = "EditingRibbonPageGroup1"
        Me.InsertRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.PagesRibbonPageGroup1, Me.TablesRibbonPageGroup1, Me.IllustrationsRibbonPageGroup1, Me.LinksRibbonPageGroup1, Me.HeaderFooterRibbonPageGroup1, Me.TextRibbonPageGroup1, Me.SymbolsRibbonPageGroup1})
        Me.InsertRibbonPage1.MergeOrder = 2
        Me.InsertRibbonPage1.Name = "InsertRibbonPage1"
        Me.PagesRibbonPageGroup1.ItemLinks.Add(Me.InsertPageBreakItem1)
        Me.PagesRibbonPageGroup1.Name = "PagesRibbonPageGroup1"
        Me.TablesRibbonPageGroup1.ItemLinks.Add(Me.InsertTableItem1)
        Me.TablesRibbonPageGroup1.Name = "TablesRibbonPageGroup1"
        Me.IllustrationsRibbonPageGroup1.ItemLinks.Add(Me.InsertPictureItem1)
        Me.IllustrationsRibbonPageGroup1.ItemLinks.Add(Me.InsertFloatingPictureItem1)
        Me.IllustrationsRibbonPageGroup1.Name = "IllustrationsRibbonPageGroup1"
        Me.LinksRibbonPageGroup1.ItemLinks.Add(Me.InsertBookmarkItem1)
        Me.LinksRibbonPageGroup1.ItemLinks.Add(Me.InsertHyperlinkItem1)
        Me.LinksRibbonPageGroup1.Name = "LinksRibbonPageGroup1"
        Me.HeaderFooterRibbonPageGroup1.ItemLinks.Add(Me.EditPageHeaderItem1)
        Me.HeaderFooterRibbonPageGroup1.ItemLinks.Add(Me.EditPageFooterItem1)
        Me.HeaderFooterRibbonPageGroup1.ItemLinks.Add(Me.InsertPageNumberItem1)
        Me.HeaderFooterRibbonPageGroup1.ItemLinks.Add(Me.InsertPageCountItem1)
        Me.HeaderFooterRibbonPageGroup1.Name = "HeaderFooterRibbonPageGroup1"
        Me.TextRibbonPageGroup1.ItemLinks.Add(Me.InsertTextBoxItem1)
        Me.TextRibbonPageGroup1.Name = "TextRibbonPageGroup1"
        Me.SymbolsRibbonPageGroup1.ItemLinks.Add(Me.InsertSymbolItem1)
        Me.SymbolsRibbonPageGroup1.Name = "SymbolsRibbonPageGroup1"
        Me.ViewRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.DocumentViewsRibbonPageGroup1, Me.ShowRibbonPageGroup1, Me.ZoomRibbonPageGroup1})
        Me.ViewRibbonPage1.MergeOrder = 3
        Me.ViewRibbonPage1.Name = "ViewRibbonPage1"
        Me.DocumentViewsRibbonPageGroup1.ItemLinks.Add(Me.SwitchToSimpleViewItem1)
        Me.DocumentViewsRibbonPageGroup1.ItemLinks.Add(Me.SwitchToDraftViewItem1)
        Me.DocumentViewsRibbonPageGroup1.ItemLinks.Add(Me.SwitchToPrintLayoutViewItem1)
        Me.DocumentViewsRibbonPageGroup1.Name = "DocumentViewsRibbonPageGroup1"
        Me.ShowRibbonPageGroup1.ItemLinks.Add(Me.ToggleShowHorizontalRulerItem1)
        Me.ShowRibbonPageGroup1.ItemLinks.Add(Me.ToggleShowVerticalRulerItem1)
        Me.ShowRibbonPageGroup1.Name = "ShowRibbonPageGroup1"
        Me.ZoomRibbonPageGroup1.ItemLinks.Add(Me.ZoomOutItem1)
        Me.ZoomRibbonPageGroup1.ItemLinks.Add(Me.ZoomInItem1)
        Me.ZoomRibbonPageGroup1.Name = "ZoomRibbonPageGroup1"
        Me.pgeLabel.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgWizard, Me.RibbonPageGroup1, Me.rpgStep1, Me.rpgStep2, Me.rpgStep3, Me.RibbonPageGroup2, Me.RibbonPageGroup3})
        Me.pgeLabel.MergeOrder = 4
        Me.pgeLabel.Name = "pgeLabel"
        Me.pgeLabel.Text = "Labels"
        Me.rpgWizard.AllowTextClipping = False
        Me.rpgWizard.ItemLinks.Add(Me.bbiLabelWizard)
        Me.rpgWizard.Name = "rpgWizard"
        Me.rpgWizard.Text = "Wizard"
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.rpgStep1.ItemLinks.Add(Me.bbiNewLabelTemplate)
        Me.rpgStep1.ItemLinks.Add(Me.bar)
        Me.rpgStep1.ItemLinks.Add(Me.beiLabelTemplates)
        Me.rpgStep1.Name = "rpgStep1"
        Me.rpgStep1.Text = "Step 1"
        Me.rpgStep2.ItemLinks.Add(Me.bbiListSelection)
        Me.rpgStep2.Name = "rpgStep2"
        Me.rpgStep2.Text = "Step 2"
        Me.rpgStep3.ItemLinks.Add(Me.bbiStartMerge)
        Me.rpgStep3.ItemLinks.Add(Me.PrintPreviewItem1, True)
        Me.rpgStep3.ItemLinks.Add(Me.PrintItem1)
        Me.rpgStep3.ItemLinks.Add(Me.bbiSaveAsTemplate)
        Me.rpgStep3.Name = "rpgStep3"
        Me.rpgStep3.Text = "Step 3"
        Me.RibbonPageGroup2.ItemLinks.Add(Me.bciShowTheBorders)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Label Frame"
        Me.RibbonPageGroup3.ItemLinks.Add(Me.ChangeSectionPageOrientationItem1)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.ChangeSectionPaperKindItem1)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Page Setup"
        Me.PageLayoutRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.PageSetupRibbonPageGroup1, Me.PageBackgroundRibbonPageGroup1})
        Me.PageLayoutRibbonPage1.MergeOrder = 5
        Me.PageLayoutRibbonPage1.Name = "PageLayoutRibbonPage1"
        Me.PageSetupRibbonPageGroup1.ItemLinks.Add(Me.ChangeSectionPageMarginsItem1)
        Me.PageSetupRibbonPageGroup1.ItemLinks.Add(Me.ChangeSectionPageOrientationItem1)
        Me.PageSetupRibbonPageGroup1.ItemLinks.Add(Me.ChangeSectionPaperKindItem1)
        Me.PageSetupRibbonPageGroup1.ItemLinks.Add(Me.ChangeSectionColumnsItem1)
        Me.PageSetupRibbonPageGroup1.ItemLinks.Add(Me.InsertBreakItem1)
        Me.PageSetupRibbonPageGroup1.ItemLinks.Add(Me.ChangeSectionLineNumberingItem1)
        Me.PageSetupRibbonPageGroup1.Name = "PageSetupRibbonPageGroup1"
        Me.PageBackgroundRibbonPageGroup1.ItemLinks.Add(Me.ChangePageColorItem1)
        Me.PageBackgroundRibbonPageGroup1.Name = "PageBackgroundRibbonPageGroup1"
        Me.RepositoryItemLookUpEdit3.AutoHeight = False
        Me.RepositoryItemLookUpEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit3.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AppointmentGUID", "AppointmentGUID", 161, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AppointmentStartTime", "AppointmentStartTime", 183, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit3.DisplayMember = "Appointments.AppointmentStartTime"
        Me.RepositoryItemLookUpEdit3.Name = "RepositoryItemLookUpEdit3"
        Me.RepositoryItemLookUpEdit3.NullText = ""
        Me.RepositoryItemLookUpEdit3.ShowHeader = False
        Me.RepositoryItemLookUpEdit3.ValueMember = "Appointments.AppointmentGUID"
        Me.ddCheckAsYouType.AutoHeight = False
        Me.ddCheckAsYouType.Caption = "Check"
        Me.ddCheckAsYouType.Name = "ddCheckAsYouType"
        Me.ceShowLabelBorders.AutoHeight = False
        Me.ceShowLabelBorders.Caption = "Check"
        Me.ceShowLabelBorders.Name = "ceShowLabelBorders"
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 814)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1150, 27)
        Me.lstAppointment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstAppointment.Location = New System.Drawing.Point(0, 0)
        Me.lstAppointment.Name = "lstAppointment"
        Me.lstAppointment.Size = New System.Drawing.Size(192, 645)
        Me.lstAppointment.SortOrder = System.Windows.Forms.SortOrder.Ascending
        Me.lstAppointment.TabIndex = 0
        Me.BarButtonItem3.Caption = "Paste"
        Me.BarButtonItem3.Id = 44
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem4.Caption = "Font"
        Me.BarButtonItem4.Id = 45
        Me.BarButtonItem4.Name = "BarButtonItem4"
        Me.BarButtonItem2.Caption = "Copy"
        Me.BarButtonItem2.Id = 43
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem1.Caption = "Cut"
        Me.BarButtonItem1.Id = 42
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem5.Id = -1
        Me.BarButtonItem5.Name = "BarButtonItem5"
        Me.BarAndDockingController1.PropertiesBar.AllowLinkLighting = False
        Me.BarAndDockingController1.PropertiesBar.DefaultGlyphSize = New System.Drawing.Size(16, 16)
        Me.BarAndDockingController1.PropertiesBar.DefaultLargeGlyphSize = New System.Drawing.Size(32, 32)
        Me.DockManager1.AutoHideContainers.AddRange(New DevExpress.XtraBars.Docking.AutoHideContainer() {Me.hideContainerLeft})
        Me.DockManager1.Controller = Me.BarAndDockingController1
        Me.DockManager1.DockMode = DevExpress.XtraBars.Docking.Helpers.DockMode.VS2005
        Me.DockManager1.Form = Me
        Me.DockManager1.Images = Me.DockPanelImageCollection
        Me.DockManager1.LayoutVersion = "5.0"
        Me.DockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.pnlClientDetails})
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        Me.hideContainerLeft.BackColor = System.Drawing.SystemColors.Control
        Me.hideContainerLeft.Controls.Add(Me.pnlReferrer)
        Me.hideContainerLeft.Controls.Add(Me.pnlAppointments)
        Me.hideContainerLeft.Controls.Add(Me.pnlConsultation)
        Me.hideContainerLeft.Controls.Add(Me.pnlClientHistory)
        Me.hideContainerLeft.Controls.Add(Me.pnlTables)
        Me.hideContainerLeft.Controls.Add(Me.pnlSnippets)
        Me.hideContainerLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.hideContainerLeft.Location = New System.Drawing.Point(0, 141)
        Me.hideContainerLeft.Name = "hideContainerLeft"
        Me.hideContainerLeft.Size = New System.Drawing.Size(19, 673)
        Me.pnlReferrer.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.pnlReferrer.Appearance.Options.UseBackColor = True
        Me.pnlReferrer.Controls.Add(Me.ControlContainer2)
        Me.pnlReferrer.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.pnlReferrer.ID = New System.Guid("79fbfb19-6620-45f1-be3b-dad9b0233031")
        Me.pnlReferrer.ImageIndex = 0
        Me.pnlReferrer.Location = New System.Drawing.Point(0, 0)
        Me.pnlReferrer.Name = "pnlReferrer"
        Me.pnlReferrer.Options.AllowDockFill = False
        Me.pnlReferrer.Options.FloatOnDblClick = False
        Me.pnlReferrer.Options.ShowAutoHideButton = False
        Me.pnlReferrer.Options.ShowCloseButton = False
        Me.pnlReferrer.OriginalSize = New System.Drawing.Size(200, 200)
        Me.pnlReferrer.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.pnlReferrer.SavedIndex = 0
        Me.pnlReferrer.Size = New System.Drawing.Size(200, 672)
        Me.pnlReferrer.Text = "Referrer"
        Me.pnlReferrer.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
        Me.ControlContainer2.Controls.Add(Me.lstReferrer)
        Me.ControlContainer2.Location = New System.Drawing.Point(4, 23)
        Me.ControlContainer2.Name = "ControlContainer2"
        Me.ControlContainer2.Size = New System.Drawing.Size(192, 645)
        Me.ControlContainer2.TabIndex = 0
        Me.lstReferrer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstReferrer.Location = New System.Drawing.Point(0, 0)
        Me.lstReferrer.Name = "lstReferrer"
        Me.lstReferrer.Size = New System.Drawing.Size(192, 645)
        Me.lstReferrer.TabIndex = 0
        Me.pnlAppointments.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.pnlAppointments.Appearance.Image = My.Resources.Resources.data_ok
        Me.pnlAppointments.Appearance.Options.UseBackColor = True
        Me.pnlAppointments.Appearance.Options.UseImage = True
        Me.pnlAppointments.Controls.Add(Me.ControlContainerSnippets)
        Me.pnlAppointments.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.pnlAppointments.ID = New System.Guid("de7927da-99b6-4dcd-be68-590320b3e87a")
        Me.pnlAppointments.ImageIndex = 1
        Me.pnlAppointments.Location = New System.Drawing.Point(0, 0)
        Me.pnlAppointments.Name = "pnlAppointments"
        Me.pnlAppointments.Options.AllowDockFill = False
        Me.pnlAppointments.Options.AllowFloating = False
        Me.pnlAppointments.Options.FloatOnDblClick = False
        Me.pnlAppointments.Options.ShowCloseButton = False
        Me.pnlAppointments.OriginalSize = New System.Drawing.Size(200, 200)
        Me.pnlAppointments.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.pnlAppointments.SavedIndex = 0
        Me.pnlAppointments.Size = New System.Drawing.Size(200, 672)
        Me.pnlAppointments.Text = "Appointment"
        Me.pnlAppointments.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
        Me.ControlContainerSnippets.Controls.Add(Me.lstAppointment)
        Me.ControlContainerSnippets.Location = New System.Drawing.Point(4, 23)
        Me.ControlContainerSnippets.Name = "ControlContainerSnippets"
        Me.ControlContainerSnippets.Size = New System.Drawing.Size(192, 645)
        Me.ControlContainerSnippets.TabIndex = 0
        Me.pnlConsultation.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.pnlConsultation.Appearance.Options.UseBackColor = True
        Me.pnlConsultation.Controls.Add(Me.ControlContainer1)
        Me.pnlConsultation.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.pnlConsultation.ID = New System.Guid("fdaa1a86-7733-4d01-a956-1395ccb8a72c")
        Me.pnlConsultation.ImageIndex = 2
        Me.pnlConsultation.Location = New System.Drawing.Point(-200, 0)
        Me.pnlConsultation.Name = "pnlConsultation"
        Me.pnlConsultation.Options.AllowDockFill = False
        Me.pnlConsultation.Options.AllowFloating = False
        Me.pnlConsultation.Options.FloatOnDblClick = False
        Me.pnlConsultation.Options.ShowCloseButton = False
        Me.pnlConsultation.OriginalSize = New System.Drawing.Size(200, 200)
        Me.pnlConsultation.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.pnlConsultation.SavedIndex = 0
        Me.pnlConsultation.Size = New System.Drawing.Size(200, 673)
        Me.pnlConsultation.Text = "Consultation"
        Me.pnlConsultation.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
        Me.ControlContainer1.Controls.Add(Me.lstConsultation)
        Me.ControlContainer1.Location = New System.Drawing.Point(4, 38)
        Me.ControlContainer1.Name = "ControlContainer1"
        Me.ControlContainer1.Size = New System.Drawing.Size(192, 631)
        Me.ControlContainer1.TabIndex = 0
        Me.lstConsultation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstConsultation.Location = New System.Drawing.Point(0, 0)
        Me.lstConsultation.Name = "lstConsultation"
        Me.lstConsultation.Size = New System.Drawing.Size(192, 631)
        Me.lstConsultation.TabIndex = 0
        Me.pnlClientHistory.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.pnlClientHistory.Appearance.Options.UseBackColor = True
        Me.pnlClientHistory.Controls.Add(Me.ControlContainer4)
        Me.pnlClientHistory.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.pnlClientHistory.ID = New System.Guid("2fd31c46-5f3e-421b-80ec-c88f597d7745")
        Me.pnlClientHistory.ImageIndex = 4
        Me.pnlClientHistory.Location = New System.Drawing.Point(0, 0)
        Me.pnlClientHistory.Name = "pnlClientHistory"
        Me.pnlClientHistory.Options.AllowDockFill = False
        Me.pnlClientHistory.Options.AllowFloating = False
        Me.pnlClientHistory.Options.FloatOnDblClick = False
        Me.pnlClientHistory.Options.ShowCloseButton = False
        Me.pnlClientHistory.OriginalSize = New System.Drawing.Size(200, 200)
        Me.pnlClientHistory.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.pnlClientHistory.SavedIndex = 1
        Me.pnlClientHistory.Size = New System.Drawing.Size(200, 673)
        Me.pnlClientHistory.Text = "Client History"
        Me.pnlClientHistory.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
        Me.ControlContainer4.Controls.Add(Me.lstClientHistory)
        Me.ControlContainer4.Location = New System.Drawing.Point(4, 38)
        Me.ControlContainer4.Name = "ControlContainer4"
        Me.ControlContainer4.Size = New System.Drawing.Size(192, 631)
        Me.ControlContainer4.TabIndex = 0
        Me.lstClientHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstClientHistory.Location = New System.Drawing.Point(0, 0)
        Me.lstClientHistory.Name = "lstClientHistory"
        Me.lstClientHistory.Size = New System.Drawing.Size(192, 631)
        Me.lstClientHistory.TabIndex = 0
        Me.pnlTables.Controls.Add(Me.DockPanel1_Container)
        Me.pnlTables.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.pnlTables.ID = New System.Guid("0b9075ff-8761-446b-aca0-93033fff99e7")
        Me.pnlTables.Location = New System.Drawing.Point(0, 0)
        Me.pnlTables.Name = "pnlTables"
        Me.pnlTables.Options.AllowFloating = False
        Me.pnlTables.Options.FloatOnDblClick = False
        Me.pnlTables.Options.ShowCloseButton = False
        Me.pnlTables.OriginalSize = New System.Drawing.Size(200, 200)
        Me.pnlTables.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.pnlTables.SavedIndex = 1
        Me.pnlTables.Size = New System.Drawing.Size(200, 676)
        Me.pnlTables.TabText = "Tables"
        Me.pnlTables.Text = "Tables"
        Me.pnlTables.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
        Me.DockPanel1_Container.Controls.Add(Me.lstTables)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(3, 25)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(194, 648)
        Me.DockPanel1_Container.TabIndex = 0
        Me.lstTables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstTables.Items.AddRange(New Object() {"Medications Current", "Medications All", "Medical Conditions Current", "Medical Conditions All", "Supplements"})
        Me.lstTables.Location = New System.Drawing.Point(0, 0)
        Me.lstTables.Name = "lstTables"
        Me.lstTables.Size = New System.Drawing.Size(194, 648)
        Me.lstTables.TabIndex = 0
        Me.pnlSnippets.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.pnlSnippets.Appearance.Options.UseBackColor = True
        Me.pnlSnippets.Controls.Add(Me.ControlContainer5)
        Me.pnlSnippets.CustomHeaderButtons.AddRange(New DevExpress.XtraBars.Docking2010.IButton() {New DevExpress.XtraBars.Docking.CustomHeaderButton("Button", My.Resources.Resources.reload_16, -1, DevExpress.XtraBars.Docking2010.HorizontalImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Refresh Snippet list", False, -1, True, Nothing, True, False, True, SerializableAppearanceObject1, Nothing, Nothing, -1)})
        Me.pnlSnippets.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.pnlSnippets.ID = New System.Guid("21f0a989-7f7f-4ccd-8639-39610c8c7287")
        Me.pnlSnippets.ImageIndex = 5
        Me.pnlSnippets.Location = New System.Drawing.Point(0, 0)
        Me.pnlSnippets.Name = "pnlSnippets"
        Me.pnlSnippets.Options.AllowFloating = False
        Me.pnlSnippets.Options.FloatOnDblClick = False
        Me.pnlSnippets.Options.ShowCloseButton = False
        Me.pnlSnippets.OriginalSize = New System.Drawing.Size(200, 200)
        Me.pnlSnippets.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.pnlSnippets.SavedIndex = 0
        Me.pnlSnippets.Size = New System.Drawing.Size(200, 673)
        Me.pnlSnippets.Text = "Snippets"
    End Sub

End Class
End Namespace
