// Stand-in for DevExpress.XtraPrinting.Preview.DocumentViewer (DevExpress Printing): the control that shows a document
// (a printing system, a link or a report) in a preview window of the program's own; here it shows the pages' text.
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.XtraPrinting.Preview
{
    public partial class DocumentViewer : UserControl
    {
        readonly TextBox _body;
        PrintingSystemBase _ps;
        object _source;

        public DocumentViewer()
        {
            _body = new TextBox { Multiline = true, ReadOnly = true, ScrollBars = ScrollBars.Both, WordWrap = false, Dock = DockStyle.Fill, Font = new Font(FontFamily.GenericMonospace, 9f) };
            Controls.Add(_body);
        }

        /// <summary>The document shown; its pages are shown again whenever they are built.</summary>
        public object DocumentSource
        {
            get { return _source; }
            set
            {
                if (_ps != null) _ps.AfterBuildPages -= OnPagesBuilt;
                _source = value;
                _ps = value as PrintingSystemBase ?? (value as LinkBase)?.PrintingSystem ?? (value as DevExpress.XtraReports.UI.XtraReport)?.PrintingSystem;
                if (_ps != null) _ps.AfterBuildPages += OnPagesBuilt;
                OnPagesBuilt(this, System.EventArgs.Empty);
            }
        }

        void OnPagesBuilt(object sender, System.EventArgs e) { _body.Text = _ps == null ? string.Empty : _ps.PreviewText; }
    }
}
