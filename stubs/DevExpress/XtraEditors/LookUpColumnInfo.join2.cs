// Stand-in for DevExpress.XtraEditors.Controls.LookUpColumnInfo.AllowSort: whether the popup's column header sorts on click (the stand-in's popup has no headers; a plain flag).
using DevExpress.Utils;

namespace DevExpress.XtraEditors.Controls
{
    public partial class LookUpColumnInfo
    {
        public DefaultBoolean AllowSort { get; set; } = DefaultBoolean.Default;
    }
}
