namespace vellaLix.UI
{
    using System;
    using System.Runtime.CompilerServices;
    using DevExpress.XtraBars;
    using DevExpress.XtraEditors;
    using DevExpress.XtraEditors.Repository;
    using DevExpress.XtraRichEdit;
    using DevExpress.XtraRichEdit.Design;
    using DevExpress.XtraRichEdit.UI;
    using vellaLix.MPPresenter;
    using System.Windows.Forms;

    public partial class TemplateEditorDX : XtraForm, ITemplateEditorTX
    {
        internal virtual PrintPreviewItem PrintPreviewItem1 { get {
                return this._PrintPreviewItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._PrintPreviewItem1 = value;
            }
        }

        internal virtual UndoItem UndoItem1 { get {
                return this._UndoItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._UndoItem1 = value;
            }
        }

        internal virtual RedoItem RedoItem1 { get {
                return this._RedoItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._RedoItem1 = value;
            }
        }

        internal virtual PasteItem PasteItem1 { get {
                return this._PasteItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._PasteItem1 = value;
            }
        }

        internal virtual CutItem CutItem1 { get {
                return this._CutItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._CutItem1 = value;
            }
        }

        internal virtual CopyItem CopyItem1 { get {
                return this._CopyItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._CopyItem1 = value;
            }
        }

        internal virtual PasteSpecialItem PasteSpecialItem1 { get {
                return this._PasteSpecialItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._PasteSpecialItem1 = value;
            }
        }

        internal virtual BarButtonGroup BarButtonGroup3 { get {
                return this._BarButtonGroup3;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._BarButtonGroup3 = value;
            }
        }

        internal virtual ChangeFontNameItem ChangeFontNameItem1 { get {
                return this._ChangeFontNameItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ChangeFontNameItem1 = value;
            }
        }

        internal virtual RepositoryItemFontEdit RepositoryItemFontEdit1 { get {
                return this._RepositoryItemFontEdit1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._RepositoryItemFontEdit1 = value;
            }
        }

        internal virtual ChangeFontSizeItem ChangeFontSizeItem1 { get {
                return this._ChangeFontSizeItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ChangeFontSizeItem1 = value;
            }
        }

        internal virtual RepositoryItemRichEditFontSizeEdit RepositoryItemRichEditFontSizeEdit1 { get {
                return this._RepositoryItemRichEditFontSizeEdit1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._RepositoryItemRichEditFontSizeEdit1 = value;
            }
        }

        internal virtual RichEditControl RichEditControl { get {
                return this._RichEditControl;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                KeyEventHandler keyEventHandler = new KeyEventHandler(this.RichEditControl_KeyDown);
                HeaderFooterEditingEventHandler editingEventHandler = new HeaderFooterEditingEventHandler(this.RichEditControl_StartHeaderFooterEditing);
                HeaderFooterEditingEventHandler editingEventHandler2 = new HeaderFooterEditingEventHandler(this.RichEditControl_FinishHeaderFooterEditing);
                DragEventHandler dragEventHandler = new DragEventHandler(this.RichEditControl_DragEnter);
                DragEventHandler dragEventHandler2 = new DragEventHandler(this.RichEditControl_DragOver);
                DragEventHandler dragEventHandler3 = new DragEventHandler(this.RichEditControl_DragDrop);
                EventHandler eventHandler = new EventHandler(this.RichEditControl_DocumentLoaded);
                EventHandler eventHandler2 = new EventHandler(this.RichEditControl_ModifiedChanged);
                EventHandler eventHandler3 = new EventHandler(this.RichEditControl_SelectionChanged);
                RichEditControl richEditControl = this._RichEditControl;
                if (richEditControl != null)
                {
                    richEditControl.KeyDown -= keyEventHandler;
                    richEditControl.StartHeaderFooterEditing -= editingEventHandler;
                    richEditControl.FinishHeaderFooterEditing -= editingEventHandler2;
                    richEditControl.DragEnter -= dragEventHandler;
                    richEditControl.DragOver -= dragEventHandler2;
                    richEditControl.DragDrop -= dragEventHandler3;
                    richEditControl.DocumentLoaded -= eventHandler;
                    richEditControl.ModifiedChanged -= eventHandler2;
                    richEditControl.SelectionChanged -= eventHandler3;
                }
                this._RichEditControl = value;
                richEditControl = this._RichEditControl;
                if (richEditControl != null)
                {
                    richEditControl.KeyDown += keyEventHandler;
                    richEditControl.StartHeaderFooterEditing += editingEventHandler;
                    richEditControl.FinishHeaderFooterEditing += editingEventHandler2;
                    richEditControl.DragEnter += dragEventHandler;
                    richEditControl.DragOver += dragEventHandler2;
                    richEditControl.DragDrop += dragEventHandler3;
                    richEditControl.DocumentLoaded += eventHandler;
                    richEditControl.ModifiedChanged += eventHandler2;
                    richEditControl.SelectionChanged += eventHandler3;
                }
            }
        }

        internal virtual FontSizeIncreaseItem FontSizeIncreaseItem1 { get {
                return this._FontSizeIncreaseItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._FontSizeIncreaseItem1 = value;
            }
        }

        internal virtual FontSizeDecreaseItem FontSizeDecreaseItem1 { get {
                return this._FontSizeDecreaseItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._FontSizeDecreaseItem1 = value;
            }
        }

        internal virtual BarButtonGroup BarButtonGroup4 { get {
                return this._BarButtonGroup4;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._BarButtonGroup4 = value;
            }
        }

        internal virtual ToggleFontBoldItem ToggleFontBoldItem1 { get {
                return this._ToggleFontBoldItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ToggleFontBoldItem1 = value;
            }
        }

        internal virtual ToggleFontItalicItem ToggleFontItalicItem1 { get {
                return this._ToggleFontItalicItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ToggleFontItalicItem1 = value;
            }
        }

        internal virtual ToggleFontUnderlineItem ToggleFontUnderlineItem1 { get {
                return this._ToggleFontUnderlineItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ToggleFontUnderlineItem1 = value;
            }
        }

        internal virtual ToggleFontDoubleUnderlineItem ToggleFontDoubleUnderlineItem1 { get {
                return this._ToggleFontDoubleUnderlineItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ToggleFontDoubleUnderlineItem1 = value;
            }
        }

        internal virtual ToggleFontStrikeoutItem ToggleFontStrikeoutItem1 { get {
                return this._ToggleFontStrikeoutItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ToggleFontStrikeoutItem1 = value;
            }
        }

        internal virtual ToggleFontDoubleStrikeoutItem ToggleFontDoubleStrikeoutItem1 { get {
                return this._ToggleFontDoubleStrikeoutItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ToggleFontDoubleStrikeoutItem1 = value;
            }
        }

        internal virtual ToggleFontSuperscriptItem ToggleFontSuperscriptItem1 { get {
                return this._ToggleFontSuperscriptItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ToggleFontSuperscriptItem1 = value;
            }
        }

        internal virtual ToggleFontSubscriptItem ToggleFontSubscriptItem1 { get {
                return this._ToggleFontSubscriptItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ToggleFontSubscriptItem1 = value;
            }
        }

        internal virtual BarButtonGroup BarButtonGroup5 { get {
                return this._BarButtonGroup5;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._BarButtonGroup5 = value;
            }
        }

        internal virtual ChangeFontColorItem ChangeFontColorItem1 { get {
                return this._ChangeFontColorItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ChangeFontColorItem1 = value;
            }
        }

        internal virtual ChangeFontBackColorItem ChangeFontBackColorItem1 { get {
                return this._ChangeFontBackColorItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ChangeFontBackColorItem1 = value;
            }
        }

        internal virtual ChangeTextCaseItem ChangeTextCaseItem1 { get {
                return this._ChangeTextCaseItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ChangeTextCaseItem1 = value;
            }
        }

        internal virtual MakeTextUpperCaseItem MakeTextUpperCaseItem1 { get {
                return this._MakeTextUpperCaseItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._MakeTextUpperCaseItem1 = value;
            }
        }

        internal virtual MakeTextLowerCaseItem MakeTextLowerCaseItem1 { get {
                return this._MakeTextLowerCaseItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._MakeTextLowerCaseItem1 = value;
            }
        }

        internal virtual ToggleTextCaseItem ToggleTextCaseItem1 { get {
                return this._ToggleTextCaseItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ToggleTextCaseItem1 = value;
            }
        }

        internal virtual ClearFormattingItem ClearFormattingItem1 { get {
                return this._ClearFormattingItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ClearFormattingItem1 = value;
            }
        }

        internal virtual BarButtonGroup BarButtonGroup6 { get {
                return this._BarButtonGroup6;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._BarButtonGroup6 = value;
            }
        }

        internal virtual ToggleBulletedListItem ToggleBulletedListItem1 { get {
                return this._ToggleBulletedListItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ToggleBulletedListItem1 = value;
            }
        }

        internal virtual ToggleNumberingListItem ToggleNumberingListItem1 { get {
                return this._ToggleNumberingListItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ToggleNumberingListItem1 = value;
            }
        }

        internal virtual ToggleMultiLevelListItem ToggleMultiLevelListItem1 { get {
                return this._ToggleMultiLevelListItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ToggleMultiLevelListItem1 = value;
            }
        }

        internal virtual BarButtonGroup BarButtonGroup7 { get {
                return this._BarButtonGroup7;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._BarButtonGroup7 = value;
            }
        }

        internal virtual DecreaseIndentItem DecreaseIndentItem1 { get {
                return this._DecreaseIndentItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._DecreaseIndentItem1 = value;
            }
        }

        internal virtual IncreaseIndentItem IncreaseIndentItem1 { get {
                return this._IncreaseIndentItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._IncreaseIndentItem1 = value;
            }
        }

        internal virtual ToggleShowWhitespaceItem ToggleShowWhitespaceItem1 { get {
                return this._ToggleShowWhitespaceItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ToggleShowWhitespaceItem1 = value;
            }
        }

        internal virtual BarButtonGroup BarButtonGroup8 { get {
                return this._BarButtonGroup8;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._BarButtonGroup8 = value;
            }
        }

        internal virtual ToggleParagraphAlignmentLeftItem ToggleParagraphAlignmentLeftItem1 { get {
                return this._ToggleParagraphAlignmentLeftItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ToggleParagraphAlignmentLeftItem1 = value;
            }
        }

        internal virtual ToggleParagraphAlignmentCenterItem ToggleParagraphAlignmentCenterItem1 { get {
                return this._ToggleParagraphAlignmentCenterItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ToggleParagraphAlignmentCenterItem1 = value;
            }
        }

        internal virtual ToggleParagraphAlignmentRightItem ToggleParagraphAlignmentRightItem1 { get {
                return this._ToggleParagraphAlignmentRightItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ToggleParagraphAlignmentRightItem1 = value;
            }
        }

        internal virtual ToggleParagraphAlignmentJustifyItem ToggleParagraphAlignmentJustifyItem1 { get {
                return this._ToggleParagraphAlignmentJustifyItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ToggleParagraphAlignmentJustifyItem1 = value;
            }
        }

        internal virtual BarButtonGroup BarButtonGroup9 { get {
                return this._BarButtonGroup9;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._BarButtonGroup9 = value;
            }
        }

        internal virtual ChangeParagraphLineSpacingItem ChangeParagraphLineSpacingItem1 { get {
                return this._ChangeParagraphLineSpacingItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ChangeParagraphLineSpacingItem1 = value;
            }
        }

        internal virtual SetSingleParagraphSpacingItem SetSingleParagraphSpacingItem1 { get {
                return this._SetSingleParagraphSpacingItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._SetSingleParagraphSpacingItem1 = value;
            }
        }

        internal virtual SetSesquialteralParagraphSpacingItem SetSesquialteralParagraphSpacingItem1 { get {
                return this._SetSesquialteralParagraphSpacingItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._SetSesquialteralParagraphSpacingItem1 = value;
            }
        }

        internal virtual SetDoubleParagraphSpacingItem SetDoubleParagraphSpacingItem1 { get {
                return this._SetDoubleParagraphSpacingItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._SetDoubleParagraphSpacingItem1 = value;
            }
        }

        internal virtual ShowLineSpacingFormItem ShowLineSpacingFormItem1 { get {
                return this._ShowLineSpacingFormItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ShowLineSpacingFormItem1 = value;
            }
        }

        internal virtual AddSpacingBeforeParagraphItem AddSpacingBeforeParagraphItem1 { get {
                return this._AddSpacingBeforeParagraphItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._AddSpacingBeforeParagraphItem1 = value;
            }
        }

        internal virtual RemoveSpacingBeforeParagraphItem RemoveSpacingBeforeParagraphItem1 { get {
                return this._RemoveSpacingBeforeParagraphItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._RemoveSpacingBeforeParagraphItem1 = value;
            }
        }

        internal virtual AddSpacingAfterParagraphItem AddSpacingAfterParagraphItem1 { get {
                return this._AddSpacingAfterParagraphItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._AddSpacingAfterParagraphItem1 = value;
            }
        }

        internal virtual RemoveSpacingAfterParagraphItem RemoveSpacingAfterParagraphItem1 { get {
                return this._RemoveSpacingAfterParagraphItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._RemoveSpacingAfterParagraphItem1 = value;
            }
        }

        internal virtual ChangeParagraphBackColorItem ChangeParagraphBackColorItem1 { get {
                return this._ChangeParagraphBackColorItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._ChangeParagraphBackColorItem1 = value;
            }
        }

        internal virtual GalleryChangeStyleItem GalleryChangeStyleItem1 { get {
                return this._GalleryChangeStyleItem1;
            } [MethodImpl(MethodImplOptions.Synchronized)] set {
                this._GalleryChangeStyleItem1 = value;
            }
        }
    }
}
