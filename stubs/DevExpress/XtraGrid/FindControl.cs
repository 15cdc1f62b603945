// Stand-in for DevExpress.XtraGrid.Controls.FindControl: the find panel of a column view. A layout of a text box and
// Find/Clear/Close buttons; finding filters the view's rows by the text.
using System;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraLayout;

namespace DevExpress.XtraGrid.Controls
{
    public partial class FindControl : XtraUserControl
    {
        protected LayoutControl layoutControl1;
        protected LayoutControlGroup lcGroupMain;
        protected TextEdit teFind;
        protected SimpleButton btFind;
        protected SimpleButton btClear;
        protected SimpleButton btClose;
        protected LayoutControlItem lciFind;
        protected LayoutControlItem lciFindButton;
        protected LayoutControlItem lciClearButton;
        protected LayoutControlItem lciCloseButton;

        public FindControl() : this(null, null) { }
        public FindControl(ColumnView view, object properties)
        {
            View = view;
            layoutControl1 = new LayoutControl { Name = "layoutControl1", Dock = DockStyle.Fill };
            lcGroupMain = layoutControl1.Root;
            teFind = new TextEdit { Name = "teFind" };
            btFind = new SimpleButton { Name = "btFind", Text = "Find" };
            btClear = new SimpleButton { Name = "btClear", Text = "Clear" };
            btClose = new SimpleButton { Name = "btClose", Text = "X" };
            layoutControl1.Controls.AddRange(new Control[] { teFind, btFind, btClear, btClose });
            lciFind = new LayoutControlItem(layoutControl1, teFind) { Name = "lciFind", TextVisible = false };
            lciFindButton = new LayoutControlItem(layoutControl1, btFind) { Name = "lciFindButton", TextVisible = false };
            lciClearButton = new LayoutControlItem(layoutControl1, btClear) { Name = "lciClearButton", TextVisible = false };
            lciCloseButton = new LayoutControlItem(layoutControl1, btClose) { Name = "lciCloseButton", TextVisible = false };
            Controls.Add(layoutControl1);
            Height = 40;
            btFind.Click += (s, e) => ApplyFindFilter();
            btClear.Click += (s, e) => { teFind.Text = ""; ApplyFindFilter(); };
            btClose.Click += (s, e) => { if (View is DevExpress.XtraGrid.Views.Grid.GridView g) g.HideFindPanel(); else { teFind.Text = ""; ApplyFindFilter(); Visible = false; } };
            teFind.KeyDown += (s, e) => { if (e.KeyCode == Keys.Enter) ApplyFindFilter(); };
            // Finding follows the typing unless the view finds on the Find button only.
            teFind.EditValueChanged += (s, e) => { if ((properties as DevExpress.XtraGrid.Views.Base.ColumnViewOptionsFind)?.FindMode != FindMode.FindClick) ApplyFindFilter(); };
        }

        public ColumnView View { get; private set; }
        public void ApplyFindFilter() { View?.ApplyFindFilter(teFind.Text); }
    }
}
