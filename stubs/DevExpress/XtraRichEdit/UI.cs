// Stand-in for DevExpress.XtraRichEdit.UI (DevExpress Rich Text Editor ribbon): the editor's bar items, ribbon pages,
// groups and categories, and the bar controller that ties them to a rich edit control. Items with a command run it
// through the control's command factory service when clicked; the others are plain bar items.
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.XtraBars;
using DevExpress.XtraBars.Ribbon;
using DevExpress.XtraRichEdit.Commands;
using DevExpress.XtraRichEdit.Services;

namespace DevExpress.XtraRichEdit.UI
{
    internal interface IRichEditBarItem { RichEditControl Control { get; set; } }

    internal static class RichEditItemCommand
    {
        /// <summary>Runs the item's command on its control through the control's command factory service.</summary>
        public static void Run(RichEditControl control, RichEditCommandId id)
        {
            // Clicking does nothing when no control is attached, the id is None, or the control
            // offers no command factory service. The item still stays enabled, whereas DevExpress
            // command items take their enabled state from whether their command can run.
            if (control == null || id == RichEditCommandId.None) return;
            var factory = control.GetService<IRichEditCommandFactoryService>();
            var command = factory != null ? factory.CreateCommand(id) : null;
            if (command != null) command.Execute();
        }
    }

    public partial class RichEditCommandBarButtonItem : BarButtonItem, IRichEditBarItem
    {
        public RichEditCommandBarButtonItem() { ItemClick += (s, e) => RichEditItemCommand.Run(Control, CommandId); }
        public RichEditControl Control { get; set; }
        /// <summary>
        /// Items that do not override this keep None, so clicking them does nothing in this stub.
        /// In DevExpress each of these items is bound to its own command, for example
        /// IncreaseIndentItem indents the selected paragraphs.
        /// </summary>
        protected virtual RichEditCommandId CommandId { get { return RichEditCommandId.None; } }
    }

    public partial class RichEditCommandBarCheckItem : BarCheckItem, IRichEditBarItem
    {
        /// <summary>
        /// Checked state is never read from the selection here, so it changes only when clicked.
        /// DevExpress check items, such as the bold toggle, show whether the selection already has
        /// that formatting.
        /// </summary>
        public RichEditCommandBarCheckItem() { ItemClick += (s, e) => RichEditItemCommand.Run(Control, CommandId); }
        public RichEditControl Control { get; set; }
        protected virtual RichEditCommandId CommandId { get { return RichEditCommandId.None; } }
    }

    public partial class RichEditCommandBarSubItem : BarSubItem, IRichEditBarItem
    {
        public RichEditControl Control { get; set; }
    }

    public partial class RichEditCommandBarEditItem : BarEditItem, IRichEditBarItem
    {
        /// <summary>
        /// The edit value is never applied to the control in this stub. In DevExpress, changing an
        /// item such as ChangeFontNameItem or ChangeFontSizeItem changes the selection's font.
        /// </summary>
        public RichEditControl Control { get; set; }
    }

    /// <summary>Connects bar items to a rich edit control.</summary>
    public partial class RichEditBarController : Component
    {
        RichEditControl _control;
        public RichEditBarController() { BarItems = new RichEditBarItemCollection(this); }
        public RichEditBarController(IContainer container) : this() { container?.Add(this); }
        public RichEditBarItemCollection BarItems { get; private set; }
        /// <summary>
        /// Assigning the control only copies it onto the items already in BarItems; items added
        /// later get it through RichEditBarItemCollection.Add. Nothing here follows the control's
        /// selection to refresh item state, as the DevExpress controller does.
        /// </summary>
        public RichEditControl Control { get { return _control; } set { _control = value; foreach (var i in BarItems) Attach(i); } }
        internal void Attach(BarItem item) { var r = item as IRichEditBarItem; if (r != null) r.Control = _control; }
    }

    public partial class RichEditBarItemCollection : List<BarItem>
    {
        readonly RichEditBarController _owner;
        internal RichEditBarItemCollection(RichEditBarController owner) { _owner = owner; }
        public new void Add(BarItem item) { base.Add(item); _owner.Attach(item); }
        public void AddRange(BarItem[] items) { foreach (var i in items) Add(i); }
    }

    internal static class HeaderFooterEditor
    {
        public static void Edit(API.Native.SubDocument part)
        {
            using (var form = new System.Windows.Forms.Form { Text = "Header / Footer", Width = 500, Height = 200 })
            {
                var box = new System.Windows.Forms.TextBox { Multiline = true, Dock = System.Windows.Forms.DockStyle.Fill, Text = part.Text };
                var ok = new System.Windows.Forms.Button { Text = "Close", Dock = System.Windows.Forms.DockStyle.Bottom, DialogResult = System.Windows.Forms.DialogResult.OK };
                form.Controls.Add(box); form.Controls.Add(ok); form.AcceptButton = ok;
                // Only plain text is edited. On OK with changed text, the whole part's content is
                // replaced by the box's text, so any formatting in the header or footer is lost.
                // Closing the window any other way leaves the part unchanged. DevExpress instead
                // edits headers and footers in place inside the editor.
                if (form.ShowDialog() == System.Windows.Forms.DialogResult.OK && box.Text != part.Text) part.Replace(part.Range, box.Text);
            }
        }
    }

    public partial class RichEditRibbonPageCategory : RibbonPageCategory
    {
        /// <summary>
        /// Nothing here shows or hides the category as the caret moves. In DevExpress, contextual
        /// categories such as table tools appear only while the caret is in a table or in a header
        /// or footer.
        /// </summary>
        public RichEditControl Control { get; set; }
        public int MergeOrder { get; set; }
    }

    public partial class AddParagraphsToTableOfContentItem : RichEditCommandBarSubItem { }
    public partial class AddSpacingAfterParagraphItem : RichEditCommandBarButtonItem { }
    public partial class AddSpacingBeforeParagraphItem : RichEditCommandBarButtonItem { }
    public partial class ChangeFloatingObjectAlignmentItem : RichEditCommandBarSubItem { }
    public partial class ChangeFloatingObjectFillColorItem : RichEditCommandBarButtonItem { }
    public partial class ChangeFloatingObjectOutlineColorItem : RichEditCommandBarButtonItem { }
    public partial class ChangeFloatingObjectOutlineWeightItem : RichEditCommandBarEditItem { }
    public partial class ChangeFloatingObjectTextWrapTypeItem : RichEditCommandBarSubItem { }
    public partial class ChangeFontBackColorItem : RichEditCommandBarButtonItem { }
    public partial class ChangeFontColorItem : RichEditCommandBarButtonItem { }
    public partial class ChangeFontNameItem : RichEditCommandBarEditItem { }
    public partial class ChangeFontSizeItem : RichEditCommandBarEditItem { }
    public partial class ChangePageColorItem : RichEditCommandBarButtonItem { }
    public partial class ChangeParagraphBackColorItem : RichEditCommandBarButtonItem { }
    public partial class ChangeParagraphLineSpacingItem : RichEditCommandBarSubItem { }
    public partial class ChangeRangeEditingPermissionsItem : RichEditCommandBarButtonItem { }
    public partial class ChangeSectionColumnsItem : RichEditCommandBarSubItem { }
    public partial class ChangeSectionLineNumberingItem : RichEditCommandBarSubItem { }
    public partial class ChangeSectionPageMarginsItem : RichEditCommandBarSubItem { }
    public partial class ChangeSectionPageOrientationItem : RichEditCommandBarSubItem { }
    public partial class ChangeSectionPaperKindItem : RichEditCommandBarButtonItem { }
    public partial class ChangeTableBorderColorItem : RichEditCommandBarButtonItem { }
    public partial class ChangeTableBorderLineStyleItem : RichEditCommandBarEditItem { }
    public partial class ChangeTableBorderLineWeightItem : RichEditCommandBarEditItem { }
    public partial class ChangeTableBordersItem : RichEditCommandBarSubItem { }
    public partial class ChangeTableCellsShadingItem : RichEditCommandBarButtonItem { }
    public partial class ChangeTextCaseItem : RichEditCommandBarSubItem { }
    public partial class ClearFormattingItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.ClearFormatting; } } }
    public partial class ClipboardRibbonPageGroup : RibbonPageGroup { }
    public partial class ClosePageHeaderFooterItem : RichEditCommandBarButtonItem { }
    public partial class CopyItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.CopySelection; } } }
    public partial class CutItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.CutSelection; } } }
    public partial class DecreaseIndentItem : RichEditCommandBarButtonItem { }
    public partial class DeleteTableColumnsItem : RichEditCommandBarButtonItem { }
    public partial class DeleteTableElementsItem : RichEditCommandBarSubItem { }
    public partial class DeleteTableItem : RichEditCommandBarButtonItem { }
    public partial class DeleteTableRowsItem : RichEditCommandBarButtonItem { }
    public partial class DocumentViewsRibbonPageGroup : RibbonPageGroup { }
    /// <summary>Edits the first section's page footer text in a small window.</summary>
    public partial class EditPageFooterItem : RichEditCommandBarButtonItem
    {
        /// <summary>
        /// This item always takes the first section's footer and edits it in a separate window. In
        /// DevExpress, the item puts the editor itself into footer editing for the section at the
        /// caret.
        /// </summary>
        public EditPageFooterItem() { ItemClick += (s, e) => { if (Control != null) Control.EditHeaderFooter(Control.Document.Sections[0].BeginUpdateFooter(), HeaderFooterEditor.Edit); }; }
    }
    /// <summary>Edits the first section's page header text in a small window.</summary>
    public partial class EditPageHeaderItem : RichEditCommandBarButtonItem
    {
        /// <summary>
        /// This item always takes the first section's header and edits it in a separate window. In
        /// DevExpress, the item switches the editor into in-place header editing for the section at
        /// the caret.
        /// </summary>
        public EditPageHeaderItem() { ItemClick += (s, e) => { if (Control != null) Control.EditHeaderFooter(Control.Document.Sections[0].BeginUpdateHeader(), HeaderFooterEditor.Edit); }; }
    }
    public partial class EditingRibbonPageGroup : RibbonPageGroup { }
    public partial class FileNewItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.FileNew; } } }
    public partial class FileOpenItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.FileOpen; } } }
    public partial class FileRibbonPage : RibbonPage { }
    public partial class FileSaveAsItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.FileSaveAs; } } }
    public partial class FileSaveItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.FileSave; } } }
    public partial class FindItem : RichEditCommandBarButtonItem { }
    public partial class FloatingObjectBringForwardItem : RichEditCommandBarButtonItem { }
    public partial class FloatingObjectBringForwardSubItem : RichEditCommandBarSubItem { }
    public partial class FloatingObjectBringInFrontOfTextItem : RichEditCommandBarButtonItem { }
    public partial class FloatingObjectBringToFrontItem : RichEditCommandBarButtonItem { }
    public partial class FloatingObjectSendBackwardItem : RichEditCommandBarButtonItem { }
    public partial class FloatingObjectSendBackwardSubItem : RichEditCommandBarSubItem { }
    public partial class FloatingObjectSendBehindTextItem : RichEditCommandBarButtonItem { }
    public partial class FloatingObjectSendToBackItem : RichEditCommandBarButtonItem { }
    public partial class FontRibbonPageGroup : RibbonPageGroup { }
    public partial class FontSizeDecreaseItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.DecreaseFontSize; } } }
    public partial class FontSizeIncreaseItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.IncreaseFontSize; } } }
    public partial class GalleryChangeStyleItem : RibbonGalleryBarItem, IRichEditBarItem { public RichEditControl Control { get; set; } }
    public partial class GoToNextHeaderFooterItem : RichEditCommandBarButtonItem { }
    public partial class GoToPageFooterItem : RichEditCommandBarButtonItem { }
    public partial class GoToPageHeaderItem : RichEditCommandBarButtonItem { }
    public partial class GoToPreviousHeaderFooterItem : RichEditCommandBarButtonItem { }
    public partial class HeaderFooterRibbonPageGroup : RibbonPageGroup { }
    public partial class HeaderFooterToolsDesignCloseRibbonPageGroup : RibbonPageGroup { }
    public partial class HeaderFooterToolsDesignNavigationRibbonPageGroup : RibbonPageGroup { }
    public partial class HeaderFooterToolsDesignOptionsRibbonPageGroup : RibbonPageGroup { }
    public partial class HeaderFooterToolsDesignRibbonPage : RibbonPage { }
    public partial class HeaderFooterToolsRibbonPageCategory : RichEditRibbonPageCategory { }
    public partial class HomeRibbonPage : RibbonPage { }
    public partial class IllustrationsRibbonPageGroup : RibbonPageGroup { }
    public partial class IncreaseIndentItem : RichEditCommandBarButtonItem { }
    public partial class InsertBookmarkItem : RichEditCommandBarButtonItem { }
    public partial class InsertBreakItem : RichEditCommandBarSubItem { }
    public partial class InsertCaptionPlaceholderItem : RichEditCommandBarSubItem { }
    public partial class InsertColumnBreakItem : RichEditCommandBarButtonItem { }
    public partial class InsertEquationsCaptionItems : RichEditCommandBarButtonItem { }
    public partial class InsertFiguresCaptionItems : RichEditCommandBarButtonItem { }
    public partial class InsertFloatingPictureItem : RichEditCommandBarButtonItem { }
    public partial class InsertHyperlinkItem : RichEditCommandBarButtonItem { }
    public partial class InsertPageBreakItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.InsertPageBreak; } } }
    public partial class InsertPageCountItem : RichEditCommandBarButtonItem { }
    public partial class InsertPageNumberItem : RichEditCommandBarButtonItem { }
    public partial class InsertPictureItem : RichEditCommandBarButtonItem { }
    public partial class InsertRibbonPage : RibbonPage { }
    public partial class InsertSectionBreakEvenPageItem : RichEditCommandBarButtonItem { }
    public partial class InsertSectionBreakNextPageItem : RichEditCommandBarButtonItem { }
    public partial class InsertSectionBreakOddPageItem : RichEditCommandBarButtonItem { }
    public partial class InsertSymbolItem : RichEditCommandBarButtonItem { }
    public partial class InsertTableColumnToLeftItem : RichEditCommandBarButtonItem { }
    public partial class InsertTableColumnToRightItem : RichEditCommandBarButtonItem { }
    public partial class InsertTableItem : RichEditCommandBarButtonItem { }
    public partial class InsertTableOfContentsItem : RichEditCommandBarButtonItem { }
    public partial class InsertTableOfEquationsItems : RichEditCommandBarButtonItem { }
    public partial class InsertTableOfFiguresItems : RichEditCommandBarButtonItem { }
    public partial class InsertTableOfFiguresPlaceholderItem : RichEditCommandBarSubItem { }
    public partial class InsertTableOfTablesItems : RichEditCommandBarButtonItem { }
    public partial class InsertTableRowAboveItem : RichEditCommandBarButtonItem { }
    public partial class InsertTableRowBelowItem : RichEditCommandBarButtonItem { }
    public partial class InsertTablesCaptionItems : RichEditCommandBarButtonItem { }
    public partial class InsertTextBoxItem : RichEditCommandBarButtonItem { }
    public partial class LinksRibbonPageGroup : RibbonPageGroup { }
    public partial class MakeTextLowerCaseItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.MakeTextLowerCase; } } }
    public partial class MakeTextUpperCaseItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.MakeTextUpperCase; } } }
    public partial class MergeTableCellsItem : RichEditCommandBarButtonItem { }
    public partial class PageBackgroundRibbonPageGroup : RibbonPageGroup { }
    public partial class PageLayoutRibbonPage : RibbonPage { }
    public partial class PageSetupRibbonPageGroup : RibbonPageGroup { }
    public partial class PagesRibbonPageGroup : RibbonPageGroup { }
    public partial class ParagraphRibbonPageGroup : RibbonPageGroup { }
    public partial class PasteItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.PasteSelection; } } }
    public partial class PasteSpecialItem : RichEditCommandBarButtonItem { }
    public partial class PrintItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.Print; } } }
    public partial class PrintPreviewItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.PrintPreview; } } }
    public partial class ProtectDocumentItem : RichEditCommandBarButtonItem { }
    public partial class QuickPrintItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.QuickPrint; } } }
    public partial class RedoItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.Redo; } } }
    public partial class RemoveSpacingAfterParagraphItem : RichEditCommandBarButtonItem { }
    public partial class RemoveSpacingBeforeParagraphItem : RichEditCommandBarButtonItem { }
    public partial class ReplaceItem : RichEditCommandBarButtonItem { }
    public partial class ResetTableCellsAllBordersItem : RichEditCommandBarButtonItem { }
    public partial class SelectTableCellItem : RichEditCommandBarButtonItem { }
    public partial class SelectTableColumnItem : RichEditCommandBarButtonItem { }
    public partial class SelectTableElementsItem : RichEditCommandBarSubItem { }
    public partial class SelectTableItem : RichEditCommandBarButtonItem { }
    public partial class SelectTableRowItem : RichEditCommandBarButtonItem { }
    public partial class SetDoubleParagraphSpacingItem : RichEditCommandBarButtonItem { }
    public partial class SetFloatingObjectBehindTextWrapTypeItem : RichEditCommandBarButtonItem { }
    public partial class SetFloatingObjectBottomCenterAlignmentItem : RichEditCommandBarButtonItem { }
    public partial class SetFloatingObjectBottomLeftAlignmentItem : RichEditCommandBarButtonItem { }
    public partial class SetFloatingObjectBottomRightAlignmentItem : RichEditCommandBarButtonItem { }
    public partial class SetFloatingObjectInFrontOfTextWrapTypeItem : RichEditCommandBarButtonItem { }
    public partial class SetFloatingObjectMiddleCenterAlignmentItem : RichEditCommandBarButtonItem { }
    public partial class SetFloatingObjectMiddleLeftAlignmentItem : RichEditCommandBarButtonItem { }
    public partial class SetFloatingObjectMiddleRightAlignmentItem : RichEditCommandBarButtonItem { }
    public partial class SetFloatingObjectSquareTextWrapTypeItem : RichEditCommandBarButtonItem { }
    public partial class SetFloatingObjectThroughTextWrapTypeItem : RichEditCommandBarButtonItem { }
    public partial class SetFloatingObjectTightTextWrapTypeItem : RichEditCommandBarButtonItem { }
    public partial class SetFloatingObjectTopAndBottomTextWrapTypeItem : RichEditCommandBarButtonItem { }
    public partial class SetFloatingObjectTopCenterAlignmentItem : RichEditCommandBarButtonItem { }
    public partial class SetFloatingObjectTopLeftAlignmentItem : RichEditCommandBarButtonItem { }
    public partial class SetFloatingObjectTopRightAlignmentItem : RichEditCommandBarButtonItem { }
    public partial class SetLandscapePageOrientationItem : RichEditCommandBarButtonItem { }
    public partial class SetModerateSectionPageMarginsItem : RichEditCommandBarButtonItem { }
    public partial class SetNarrowSectionPageMarginsItem : RichEditCommandBarButtonItem { }
    public partial class SetNormalSectionPageMarginsItem : RichEditCommandBarButtonItem { }
    public partial class SetParagraphHeadingLevelItem : RichEditCommandBarButtonItem { public int OutlineLevel { get; set; } }
    public partial class SetPortraitPageOrientationItem : RichEditCommandBarButtonItem { }
    public partial class SetSectionLineNumberingContinuousItem : RichEditCommandBarButtonItem { }
    public partial class SetSectionLineNumberingNoneItem : RichEditCommandBarButtonItem { }
    public partial class SetSectionLineNumberingRestartNewPageItem : RichEditCommandBarButtonItem { }
    public partial class SetSectionLineNumberingRestartNewSectionItem : RichEditCommandBarButtonItem { }
    public partial class SetSectionOneColumnItem : RichEditCommandBarButtonItem { }
    public partial class SetSectionThreeColumnsItem : RichEditCommandBarButtonItem { }
    public partial class SetSectionTwoColumnsItem : RichEditCommandBarButtonItem { }
    public partial class SetSesquialteralParagraphSpacingItem : RichEditCommandBarButtonItem { }
    public partial class SetSingleParagraphSpacingItem : RichEditCommandBarButtonItem { }
    public partial class SetWideSectionPageMarginsItem : RichEditCommandBarButtonItem { }
    public partial class ShowColumnsSetupFormItem : RichEditCommandBarButtonItem { }
    public partial class ShowDeleteTableCellsFormItem : RichEditCommandBarButtonItem { }
    public partial class ShowLineNumberingFormItem : RichEditCommandBarButtonItem { }
    public partial class ShowLineSpacingFormItem : RichEditCommandBarButtonItem { }
    public partial class ShowPageMarginsSetupFormItem : RichEditCommandBarButtonItem { }
    public partial class ShowRibbonPageGroup : RibbonPageGroup { }
    public partial class ShowSplitTableCellsForm : RichEditCommandBarButtonItem { }
    public partial class ShowTableOptionsFormItem : RichEditCommandBarButtonItem { }
    public partial class ShowTablePropertiesFormItem : RichEditCommandBarButtonItem { }
    public partial class SplitTableItem : RichEditCommandBarButtonItem { }
    public partial class StylesRibbonPageGroup : RibbonPageGroup { }
    public partial class SwitchToDraftViewItem : RichEditCommandBarButtonItem { }
    public partial class SwitchToPrintLayoutViewItem : RichEditCommandBarButtonItem { }
    public partial class SwitchToSimpleViewItem : RichEditCommandBarButtonItem { }
    public partial class SymbolsRibbonPageGroup : RibbonPageGroup { }
    public partial class TableAlignmentRibbonPageGroup : RibbonPageGroup { }
    public partial class TableCellSizeRibbonPageGroup : RibbonPageGroup { }
    public partial class TableDesignRibbonPage : RibbonPage { }
    public partial class TableDrawBordersRibbonPageGroup : RibbonPageGroup { }
    public partial class TableLayoutRibbonPage : RibbonPage { }
    public partial class TableMergeRibbonPageGroup : RibbonPageGroup { }
    public partial class TableRowsAndColumnsRibbonPageGroup : RibbonPageGroup { }
    public partial class TableStylesRibbonPageGroup : RibbonPageGroup { }
    public partial class TableTableRibbonPageGroup : RibbonPageGroup { }
    public partial class TableToolsRibbonPageCategory : RichEditRibbonPageCategory { }
    public partial class TablesRibbonPageGroup : RibbonPageGroup { }
    public partial class TextRibbonPageGroup : RibbonPageGroup { }
    public partial class ToggleBulletedListItem : RichEditCommandBarCheckItem { }
    public partial class ToggleDifferentFirstPageItem : RichEditCommandBarCheckItem { }
    public partial class ToggleDifferentOddAndEvenPagesItem : RichEditCommandBarCheckItem { }
    public partial class ToggleFontBoldItem : RichEditCommandBarCheckItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.ToggleFontBold; } } }
    public partial class ToggleFontDoubleStrikeoutItem : RichEditCommandBarCheckItem { }
    public partial class ToggleFontDoubleUnderlineItem : RichEditCommandBarCheckItem { }
    public partial class ToggleFontItalicItem : RichEditCommandBarCheckItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.ToggleFontItalic; } } }
    public partial class ToggleFontStrikeoutItem : RichEditCommandBarCheckItem { }
    public partial class ToggleFontSubscriptItem : RichEditCommandBarCheckItem { }
    public partial class ToggleFontSuperscriptItem : RichEditCommandBarCheckItem { }
    public partial class ToggleFontUnderlineItem : RichEditCommandBarCheckItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.ToggleFontUnderline; } } }
    public partial class ToggleLinkToPreviousItem : RichEditCommandBarCheckItem { }
    public partial class ToggleMultiLevelListItem : RichEditCommandBarCheckItem { }
    public partial class ToggleNumberingListItem : RichEditCommandBarCheckItem { }
    public partial class ToggleParagraphAlignmentCenterItem : RichEditCommandBarCheckItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.ToggleParagraphAlignmentCenter; } } }
    public partial class ToggleParagraphAlignmentJustifyItem : RichEditCommandBarCheckItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.ToggleParagraphAlignmentJustify; } } }
    public partial class ToggleParagraphAlignmentLeftItem : RichEditCommandBarCheckItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.ToggleParagraphAlignmentLeft; } } }
    public partial class ToggleParagraphAlignmentRightItem : RichEditCommandBarCheckItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.ToggleParagraphAlignmentRight; } } }
    public partial class ToggleParagraphSuppressLineNumbersItem : RichEditCommandBarCheckItem { }
    public partial class ToggleShowHorizontalRulerItem : RichEditCommandBarCheckItem { }
    public partial class ToggleShowTableGridLinesItem : RichEditCommandBarCheckItem { }
    public partial class ToggleShowVerticalRulerItem : RichEditCommandBarCheckItem { }
    public partial class ToggleShowWhitespaceItem : RichEditCommandBarCheckItem { }
    public partial class ToggleTableAutoFitContentsItem : RichEditCommandBarCheckItem { }
    public partial class ToggleTableAutoFitItem : RichEditCommandBarSubItem { }
    public partial class ToggleTableAutoFitWindowItem : RichEditCommandBarCheckItem { }
    public partial class ToggleTableCellsAllBordersItem : RichEditCommandBarCheckItem { }
    public partial class ToggleTableCellsBottomBorderItem : RichEditCommandBarCheckItem { }
    public partial class ToggleTableCellsBottomCenterAlignmentItem : RichEditCommandBarCheckItem { }
    public partial class ToggleTableCellsBottomLeftAlignmentItem : RichEditCommandBarCheckItem { }
    public partial class ToggleTableCellsBottomRightAlignmentItem : RichEditCommandBarCheckItem { }
    public partial class ToggleTableCellsInsideBorderItem : RichEditCommandBarCheckItem { }
    public partial class ToggleTableCellsInsideHorizontalBorderItem : RichEditCommandBarCheckItem { }
    public partial class ToggleTableCellsInsideVerticalBorderItem : RichEditCommandBarCheckItem { }
    public partial class ToggleTableCellsLeftBorderItem : RichEditCommandBarCheckItem { }
    public partial class ToggleTableCellsMiddleCenterAlignmentItem : RichEditCommandBarCheckItem { }
    public partial class ToggleTableCellsMiddleLeftAlignmentItem : RichEditCommandBarCheckItem { }
    public partial class ToggleTableCellsMiddleRightAlignmentItem : RichEditCommandBarCheckItem { }
    public partial class ToggleTableCellsOutsideBorderItem : RichEditCommandBarCheckItem { }
    public partial class ToggleTableCellsRightBorderItem : RichEditCommandBarCheckItem { }
    public partial class ToggleTableCellsTopBorderItem : RichEditCommandBarCheckItem { }
    public partial class ToggleTableCellsTopCenterAlignmentItem : RichEditCommandBarCheckItem { }
    public partial class ToggleTableCellsTopLeftAlignmentItem : RichEditCommandBarCheckItem { }
    public partial class ToggleTableCellsTopRightAlignmentItem : RichEditCommandBarCheckItem { }
    public partial class ToggleTableFixedColumnWidthItem : RichEditCommandBarCheckItem { }
    public partial class ToggleTextCaseItem : RichEditCommandBarCheckItem { }
    public partial class UndoItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.Undo; } } }
    public partial class UnprotectDocumentItem : RichEditCommandBarButtonItem { }
    public partial class UpdateTableOfContentsItem : RichEditCommandBarButtonItem { }
    public partial class ViewRibbonPage : RibbonPage { }
    public partial class ZoomInItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.ZoomIn; } } }
    public partial class ZoomOutItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId { get { return RichEditCommandId.ZoomOut; } } }
    public partial class ZoomRibbonPageGroup : RibbonPageGroup { }
}

namespace DevExpress.XtraRichEdit.Design
{
    /// <summary>Font size list of the editor's ribbon.</summary>
    public partial class RepositoryItemRichEditFontSizeEdit : DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    {
        public RichEditControl Control { get; set; }
    }
}

namespace DevExpress.XtraRichEdit.Forms.Design
{
    public partial class RepositoryItemBorderLineStyle : DevExpress.XtraEditors.Repository.RepositoryItemComboBox { public RichEditControl Control { get; set; } }
    public partial class RepositoryItemBorderLineWeight : DevExpress.XtraEditors.Repository.RepositoryItemComboBox { public RichEditControl Control { get; set; } }
    public partial class RepositoryItemFloatingObjectOutlineWeight : DevExpress.XtraEditors.Repository.RepositoryItemComboBox { public RichEditControl Control { get; set; } }
}
