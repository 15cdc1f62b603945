// Stand-in for DevExpress.XtraRichEdit.UI.RichEditBarController (part): form designers begin and end its
// initialization around InitializeComponent.
using System.ComponentModel;

namespace DevExpress.XtraRichEdit.UI
{
    public partial class RichEditBarController : ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }
}
