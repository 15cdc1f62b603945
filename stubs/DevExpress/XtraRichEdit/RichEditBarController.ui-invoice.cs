// Stand-in for DevExpress.XtraRichEdit.UI.RichEditBarController (part): designers wrap its setup in
// ISupportInitialize's BeginInit/EndInit, which have nothing to defer here.
using System.ComponentModel;

namespace DevExpress.XtraRichEdit.UI
{
    public partial class RichEditBarController : ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }
}
