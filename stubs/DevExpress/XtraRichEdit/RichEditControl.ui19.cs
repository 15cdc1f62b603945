// Stand-in for DevExpress.XtraRichEdit.RichEditControl: CreateNewDocument with its raiseDocumentClosing argument.
namespace DevExpress.XtraRichEdit
{
    public partial class RichEditControl
    {
        // The stand-in has no DocumentClosing event that could refuse, so the new document is always created.
        public bool CreateNewDocument(bool raiseDocumentClosing) { CreateNewDocument(); return true; }
    }
}
