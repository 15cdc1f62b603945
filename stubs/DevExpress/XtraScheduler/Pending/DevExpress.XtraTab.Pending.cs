// PENDING (owned by dx-forms): minimal XtraTabControl / XtraTabPage until dx-forms' versions arrive by merge.
using System.Windows.Forms;

namespace DevExpress.XtraTab
{
    public partial class XtraTabControl : TabControl { }
    public partial class XtraTabPage : TabPage { }
}
