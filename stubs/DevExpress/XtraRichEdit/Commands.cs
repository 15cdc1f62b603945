// Stand-in for DevExpress.XtraRichEdit.Commands and .Services (DevExpress Rich Text Editor): the file, print and
// page-break commands and the command factory service that the editor's ribbon items run through.
using System;
using DevExpress.XtraRichEdit.API.Native;

namespace DevExpress.XtraRichEdit.Commands
{
    public enum RichEditCommandId
    {
        None, FileNew, FileOpen, FileSave, FileSaveAs, Print, PrintPreview, QuickPrint, InsertPageBreak,
        Undo, Redo, CutSelection, CopySelection, PasteSelection, ToggleFontBold, ToggleFontItalic, ToggleFontUnderline,
        ToggleParagraphAlignmentLeft, ToggleParagraphAlignmentCenter, ToggleParagraphAlignmentRight, ToggleParagraphAlignmentJustify,
        IncreaseFontSize, DecreaseFontSize, ClearFormatting, MakeTextUpperCase, MakeTextLowerCase, Find, Replace, ZoomIn, ZoomOut
    }

    public abstract partial class Command
    {
        public void Execute() { if (CanExecute()) ExecuteCore(); }
        /// <summary>
        /// Every command can run in this stub. DevExpress commands report false when they cannot
        /// apply, such as Undo with nothing to undo.
        /// </summary>
        public virtual bool CanExecute() { return true; }
        protected abstract void ExecuteCore();
    }

    public abstract partial class RichEditCommand : Command
    {
        protected RichEditCommand(IRichEditControl control) { Control = control; }
        public IRichEditControl Control { get; private set; }
        public virtual RichEditCommandId Id { get { return RichEditCommandId.None; } }
        /// <summary>The editor control the command works on (commands need one with a window).</summary>
        protected RichEditControl Editor { get { return Control as RichEditControl; } }
    }

    public partial class SaveDocumentCommand : RichEditCommand
    {
        public SaveDocumentCommand(IRichEditControl control) : base(control) { }
        public override RichEditCommandId Id { get { return RichEditCommandId.FileSave; } }
        protected override void ExecuteCore() { Editor?.SaveDocument(); }
    }

    public partial class SaveDocumentAsCommand : RichEditCommand
    {
        public SaveDocumentAsCommand(IRichEditControl control) : base(control) { }
        public override RichEditCommandId Id { get { return RichEditCommandId.FileSaveAs; } }
        protected override void ExecuteCore() { Editor?.SaveDocumentAs(); }
    }

    public partial class LoadDocumentCommand : RichEditCommand
    {
        public LoadDocumentCommand(IRichEditControl control) : base(control) { }
        public override RichEditCommandId Id { get { return RichEditCommandId.FileOpen; } }
        protected override void ExecuteCore() { Editor?.LoadDocument(); }
    }

    public partial class CreateEmptyDocumentCommand : RichEditCommand
    {
        public CreateEmptyDocumentCommand(IRichEditControl control) : base(control) { }
        public override RichEditCommandId Id { get { return RichEditCommandId.FileNew; } }
        protected override void ExecuteCore() { Editor?.CreateNewDocument(); }
    }

    public partial class PrintCommand : RichEditCommand
    {
        public PrintCommand(IRichEditControl control) : base(control) { }
        public override RichEditCommandId Id { get { return RichEditCommandId.Print; } }
        protected override void ExecuteCore() { Editor?.ShowPrintDialog(); }
    }

    public partial class PrintPreviewCommand : RichEditCommand
    {
        public PrintPreviewCommand(IRichEditControl control) : base(control) { }
        public override RichEditCommandId Id { get { return RichEditCommandId.PrintPreview; } }
        protected override void ExecuteCore() { Editor?.ShowPrintPreview(); }
    }

    public partial class QuickPrintCommand : RichEditCommand
    {
        public QuickPrintCommand(IRichEditControl control) : base(control) { }
        public override RichEditCommandId Id { get { return RichEditCommandId.QuickPrint; } }
        protected override void ExecuteCore() { Editor?.Print(); }
    }

    /// <summary>Starts a new page at the caret (a form feed in the text).</summary>
    public partial class InsertPageBreakCommand : RichEditCommand
    {
        public InsertPageBreakCommand(IRichEditControl control) : base(control) { }
        public override RichEditCommandId Id { get { return RichEditCommandId.InsertPageBreak; } }
        protected override void ExecuteCore()
        {
            var doc = Control.Document;
            doc.InsertText(doc.CaretPosition, "\f");
        }
    }

    /// <summary>Editing commands done on the control's text box (clipboard, undo, formatting toggles, case).</summary>
    internal sealed class EditCommand : RichEditCommand
    {
        readonly RichEditCommandId _id;
        public EditCommand(IRichEditControl control, RichEditCommandId id) : base(control) { _id = id; }
        public override RichEditCommandId Id { get { return _id; } }
        protected override void ExecuteCore()
        {
            var e = Editor;
            if (e == null) return;
            var box = e.Box;
            // Find and Replace have no case here, so those commands do nothing in this stub. In
            // DevExpress they open the find and replace dialogs.
            switch (_id)
            {
                case RichEditCommandId.Undo: box.Undo(); break;
                case RichEditCommandId.Redo: box.Redo(); break;
                case RichEditCommandId.CutSelection: box.Cut(); break;
                case RichEditCommandId.CopySelection: box.Copy(); break;
                case RichEditCommandId.PasteSelection: box.Paste(); break;
                case RichEditCommandId.ToggleFontBold: Toggle(box, System.Drawing.FontStyle.Bold); break;
                case RichEditCommandId.ToggleFontItalic: Toggle(box, System.Drawing.FontStyle.Italic); break;
                case RichEditCommandId.ToggleFontUnderline: Toggle(box, System.Drawing.FontStyle.Underline); break;
                // Justify gets left alignment in this stub, since the text box's
                // HorizontalAlignment has no justified value. DevExpress justifies the paragraph.
                case RichEditCommandId.ToggleParagraphAlignmentLeft: case RichEditCommandId.ToggleParagraphAlignmentJustify: box.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Left; break;
                case RichEditCommandId.ToggleParagraphAlignmentCenter: box.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center; break;
                case RichEditCommandId.ToggleParagraphAlignmentRight: box.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Right; break;
                case RichEditCommandId.IncreaseFontSize: Resize(box, 1f); break;
                case RichEditCommandId.DecreaseFontSize: Resize(box, -1f); break;
                case RichEditCommandId.ClearFormatting: box.SelectionFont = box.Font; box.SelectionColor = box.ForeColor; break;
                case RichEditCommandId.MakeTextUpperCase: box.SelectedText = box.SelectedText.ToUpper(); break;
                case RichEditCommandId.MakeTextLowerCase: box.SelectedText = box.SelectedText.ToLower(); break;
                case RichEditCommandId.ZoomIn: box.ZoomFactor = Math.Min(5f, box.ZoomFactor + 0.1f); break;
                case RichEditCommandId.ZoomOut: box.ZoomFactor = Math.Max(0.2f, box.ZoomFactor - 0.1f); break;
            }
        }

        static void Toggle(System.Windows.Forms.RichTextBox box, System.Drawing.FontStyle style)
        {
            var f = box.SelectionFont ?? box.Font;
            box.SelectionFont = new System.Drawing.Font(f, f.Style ^ style);
        }

        static void Resize(System.Windows.Forms.RichTextBox box, float delta)
        {
            var f = box.SelectionFont ?? box.Font;
            box.SelectionFont = new System.Drawing.Font(f.FontFamily, Math.Max(1f, f.Size + delta), f.Style);
        }
    }
}

namespace DevExpress.XtraRichEdit.Services
{
    using DevExpress.XtraRichEdit.Commands;

    public interface IRichEditCommandFactoryService
    {
        RichEditCommand CreateCommand(RichEditCommandId id);
    }

    /// <summary>The control's own command factory: the built-in commands by id.</summary>
    internal sealed class RichEditCommandFactoryService : IRichEditCommandFactoryService
    {
        readonly RichEditControl _control;
        public RichEditCommandFactoryService(RichEditControl control) { _control = control; }
        public RichEditCommand CreateCommand(RichEditCommandId id)
        {
            switch (id)
            {
                case RichEditCommandId.FileNew: return new CreateEmptyDocumentCommand(_control);
                case RichEditCommandId.FileOpen: return new LoadDocumentCommand(_control);
                case RichEditCommandId.FileSave: return new SaveDocumentCommand(_control);
                case RichEditCommandId.FileSaveAs: return new SaveDocumentAsCommand(_control);
                case RichEditCommandId.Print: return new PrintCommand(_control);
                case RichEditCommandId.PrintPreview: return new PrintPreviewCommand(_control);
                case RichEditCommandId.QuickPrint: return new QuickPrintCommand(_control);
                case RichEditCommandId.InsertPageBreak: return new InsertPageBreakCommand(_control);
                case RichEditCommandId.None: return null;
                default: return new EditCommand(_control, id);
            }
        }
    }
}
