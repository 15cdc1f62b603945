// Stand-in for the embedded data navigator of DevExpress.XtraGrid.GridControl (GridControl.EmbeddedNavigator).
using System;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraGrid
{
    public partial class GridControlNavigator
    {
        readonly GridControl _grid;
        internal GridControlNavigator(GridControl grid) { _grid = grid; Buttons = new GridNavigatorButtons(this); }
        public GridNavigatorButtons Buttons { get; private set; }
        public string Name { get; set; }
        public bool Visible { get; set; } = true;
        public Padding Margin { get; set; }
        public NavigatorButtonsTextLocation TextLocation { get; set; }
        public event NavigatorButtonClickEventHandler ButtonClick;

        ToolStrip _strip;

        /// <summary>Shows or hides the navigator's buttons at the bottom of the grid.</summary>
        internal void Show(bool show)
        {
            // The navigator here is a separate ToolStrip docked at the bottom of the grid's
            // controls, not drawn inside the grid as in DevExpress. Each button's Visible and
            // Enabled are read once, when the strip is built, so later changes show only after it
            // is hidden and shown again, whereas the DevExpress navigator follows them at once.
            if (!show) { if (_strip != null) { _grid.Controls.Remove(_strip); _strip = null; } return; }
            if (_strip != null) return;
            _strip = new ToolStrip { Dock = DockStyle.Bottom, GripStyle = ToolStripGripStyle.Hidden, Name = Name ?? "" };
            foreach (var b in new[] { Buttons.First, Buttons.PrevPage, Buttons.Prev, Buttons.Next, Buttons.NextPage, Buttons.Last, Buttons.Append, Buttons.Remove, Buttons.Edit, Buttons.EndEdit, Buttons.CancelEdit })
            {
                if (!b.Visible) continue;
                var item = new ToolStripButton(Caption(b.ButtonType)) { ToolTipText = b.Hint, Enabled = b.Enabled, Tag = b };
                item.Click += (s, e) => DoClick((NavigatorButton)((ToolStripItem)s).Tag);
                _strip.Items.Add(item);
            }
            _grid.Controls.Add(_strip);
        }

        /// <summary>
        /// Buttons here show these text captions, where the DevExpress navigator draws image
        /// glyphs.
        /// </summary>
        static string Caption(NavigatorButtonType t)
        {
            switch (t)
            {
                case NavigatorButtonType.First: return "|<";
                case NavigatorButtonType.PrevPage: return "<<";
                case NavigatorButtonType.Prev: return "<";
                case NavigatorButtonType.Next: return ">";
                case NavigatorButtonType.NextPage: return ">>";
                case NavigatorButtonType.Last: return ">|";
                case NavigatorButtonType.Append: return "+";
                case NavigatorButtonType.Remove: return "-";
                case NavigatorButtonType.Edit: return "Edit";
                case NavigatorButtonType.EndEdit: return "OK";
                case NavigatorButtonType.CancelEdit: return "Cancel";
            }
            return t.ToString();
        }

        internal void DoClick(NavigatorButton button)
        {
            var e = new NavigatorButtonClickEventArgs(button);
            ButtonClick?.Invoke(this, e);
            if (e.Handled || !button.Enabled) return;
            var view = _grid.MainView as ColumnView;
            if (view == null) return;
            // The view's options can forbid adding or deleting rows.
            var behavior = (view as DevExpress.XtraGrid.Views.Grid.GridView)?.OptionsBehavior;
            if (button.ButtonType == NavigatorButtonType.Append && behavior?.AllowAddRows == DevExpress.Utils.DefaultBoolean.False) return;
            if (button.ButtonType == NavigatorButtonType.Remove && behavior?.AllowDeleteRows == DevExpress.Utils.DefaultBoolean.False) return;
            switch (button.ButtonType)
            {
                case NavigatorButtonType.Append: view.AddNewRow(); break;
                case NavigatorButtonType.Remove: view.DeleteRow(view.FocusedRowHandle); break;
                case NavigatorButtonType.EndEdit: view.UpdateCurrentRow(); break;
                case NavigatorButtonType.CancelEdit: view.CancelUpdateCurrentRow(); break;
                case NavigatorButtonType.Edit: view.ShowEditor(); break;
                case NavigatorButtonType.First: view.MoveFirst(); break;
                case NavigatorButtonType.Last: view.MoveLast(); break;
                case NavigatorButtonType.Next: view.MoveNext(); break;
                case NavigatorButtonType.Prev: view.MovePrev(); break;
                case NavigatorButtonType.NextPage: view.MoveNextPage(); break;
                case NavigatorButtonType.PrevPage: view.MovePrevPage(); break;
            }
        }
    }

    public partial class GridNavigatorButtons
    {
        readonly GridControlNavigator _owner;
        internal GridNavigatorButtons(GridControlNavigator owner)
        {
            _owner = owner;
            First = new NavigatorButton(NavigatorButtonType.First);
            PrevPage = new NavigatorButton(NavigatorButtonType.PrevPage);
            Prev = new NavigatorButton(NavigatorButtonType.Prev);
            Next = new NavigatorButton(NavigatorButtonType.Next);
            NextPage = new NavigatorButton(NavigatorButtonType.NextPage);
            Last = new NavigatorButton(NavigatorButtonType.Last);
            Append = new NavigatorButton(NavigatorButtonType.Append);
            Remove = new NavigatorButton(NavigatorButtonType.Remove);
            Edit = new NavigatorButton(NavigatorButtonType.Edit);
            EndEdit = new NavigatorButton(NavigatorButtonType.EndEdit);
            CancelEdit = new NavigatorButton(NavigatorButtonType.CancelEdit);
        }
        public NavigatorButton First { get; private set; }
        public NavigatorButton PrevPage { get; private set; }
        public NavigatorButton Prev { get; private set; }
        public NavigatorButton Next { get; private set; }
        public NavigatorButton NextPage { get; private set; }
        public NavigatorButton Last { get; private set; }
        public NavigatorButton Append { get; private set; }
        public NavigatorButton Remove { get; private set; }
        public NavigatorButton Edit { get; private set; }
        public NavigatorButton EndEdit { get; private set; }
        public NavigatorButton CancelEdit { get; private set; }
        public void DoClick(NavigatorButton button) { _owner.DoClick(button); }
    }
}
