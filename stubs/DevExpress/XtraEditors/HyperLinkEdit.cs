// Stand-in for DevExpress.XtraEditors.HyperLinkEdit, PictureEdit, MemoExEdit, ColorEdit, CalcEdit, PopupContainerEdit and
// PopupContainerControl with their repository items.
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemHyperLinkEdit : RepositoryItemButtonEdit
    {
        public override string EditorTypeName { get { return "HyperLinkEdit"; } }
        public string Caption { get; set; }
        public Color LinkColor { get; set; } = Color.Blue;
        public bool SingleClick { get; set; }
        public bool StartLinkOnClickingEmptySpace { get; set; } = true;
        public string Prefix { get; set; }
        public Image Image { get; set; }
        public event OpenLinkEventHandler OpenLink;
        internal void RaiseOpenLink(object sender, OpenLinkEventArgs e) { OpenLink?.Invoke(sender, e); }
        public override string GetDisplayText(FormatInfo format, object editValue)
        {
            return !string.IsNullOrEmpty(Caption) ? Caption : base.GetDisplayText(format, editValue);
        }
        public override BaseEdit CreateEditor() { var e = new HyperLinkEdit(); e.Properties.Assign(this); return e; }
        public override void Assign(RepositoryItem item)
        {
            base.Assign(item);
            var h = item as RepositoryItemHyperLinkEdit;
            if (h == null) return;
            // Only Caption, SingleClick and the OpenLink handlers are copied here, while Prefix,
            // LinkColor, Image and StartLinkOnClickingEmptySpace keep their own values, unlike
            // DevExpress, whose Assign copies all of these settings.
            Caption = h.Caption; SingleClick = h.SingleClick; OpenLink = h.OpenLink;
        }
    }

    public partial class RepositoryItemPictureEdit : RepositoryItem
    {
        public override string EditorTypeName { get { return "PictureEdit"; } }
        PictureSizeMode _sizeMode;
        public PictureSizeMode SizeMode { get { return _sizeMode; } set { _sizeMode = value; OnPropertiesChanged(); } }
        public bool ShowMenu { get; set; } = true;
        public CameraMenuItemVisibility ShowCameraMenuItem { get; set; }
        public bool ShowZoomSubMenu { get; set; }
        public int ZoomAccelerationFactor { get; set; } = 1;
        public PictureStoreMode PictureStoreMode { get; set; }
        public override BaseEdit CreateEditor() { var e = new PictureEdit(); e.Properties.Assign(this); return e; }
    }

    public partial class RepositoryItemMemoExEdit : RepositoryItemPopupBase
    {
        public override string EditorTypeName { get { return "MemoExEdit"; } }
        public bool ShowIcon { get; set; } = true;
        public ScrollBars ScrollBars { get; set; } = ScrollBars.Vertical;
        public bool WordWrap { get; set; } = true;
        public bool AcceptsReturn { get; set; } = true;
        public override string GetDisplayText(FormatInfo format, object editValue)
        {
            var s = base.GetDisplayText(format, editValue);
            int nl = s.IndexOfAny(new[] { '\r', '\n' });
            return nl >= 0 ? s.Substring(0, nl) : s;
        }
        public override BaseEdit CreateEditor() { var e = new MemoExEdit(); e.Properties.Assign(this); return e; }
    }

    public partial class RepositoryItemColorEdit : RepositoryItemPopupBase
    {
        public override string EditorTypeName { get { return "ColorEdit"; } }
        public bool StoreColorAsInteger { get; set; }
        public bool ShowCustomColors { get; set; } = true;
        public bool ShowMoreColorsButton { get; set; } = true;
        public bool ShowSystemColors { get; set; } = true;
        public bool ShowWebColors { get; set; } = true;
        public ColorText ColorText { get; set; }
        public HorzAlignment ColorAlignment { get; set; }
        public override string GetDisplayText(FormatInfo format, object editValue)
        {
            if (editValue is int) editValue = Color.FromArgb((int)editValue);
            return editValue is Color ? ((Color)editValue).Name : base.GetDisplayText(format, editValue);
        }
        public override BaseEdit CreateEditor() { var e = new ColorEdit(); e.Properties.Assign(this); return e; }
    }

    public partial class RepositoryItemCalcEdit : RepositoryItemPopupBase
    {
        public override string EditorTypeName { get { return "CalcEdit"; } }
        public int Precision { get; set; } = 6;
        public override BaseEdit CreateEditor() { var e = new CalcEdit(); e.Properties.Assign(this); return e; }
    }

    public partial class RepositoryItemPopupContainerEdit : RepositoryItemPopupBase
    {
        public override string EditorTypeName { get { return "PopupContainerEdit"; } }
        public PopupContainerControl PopupControl { get; set; }
        public bool CloseOnOuterMouseClick { get; set; } = true;
        public bool ShowPopupCloseButton { get; set; } = true;
        public event QueryResultValueEventHandler QueryResultValue;
        public event QueryDisplayTextEventHandler QueryDisplayText;
        internal object RaiseQueryResultValue(object sender, object value)
        {
            if (QueryResultValue == null) return value;
            var e = new QueryResultValueEventArgs { Value = value };
            QueryResultValue(sender, e);
            return e.Value;
        }
        internal string RaiseQueryDisplayText(object sender, object value, string text)
        {
            if (QueryDisplayText == null) return text;
            var e = new QueryDisplayTextEventArgs(value, text);
            QueryDisplayText(sender, e);
            return e.DisplayText;
        }
        public override string GetDisplayText(FormatInfo format, object editValue) { return RaiseQueryDisplayText(OwnerEdit, editValue, base.GetDisplayText(format, editValue)); }
    }
}

namespace DevExpress.XtraEditors.Controls
{
    public enum ColorText { Integer, Native }
    public enum CameraMenuItemVisibility { Auto, Always, Never }
    public partial class QueryResultValueEventArgs : EventArgs { public object Value { get; set; } }
    public delegate void QueryResultValueEventHandler(object sender, QueryResultValueEventArgs e);
    public partial class QueryDisplayTextEventArgs : EventArgs
    {
        public QueryDisplayTextEventArgs(object editValue, string displayText) { EditValue = editValue; DisplayText = displayText; }
        public object EditValue { get; }
        public string DisplayText { get; set; }
    }
    public delegate void QueryDisplayTextEventHandler(object sender, QueryDisplayTextEventArgs e);
}

namespace DevExpress.XtraEditors
{
    public partial class HyperLinkEdit : ButtonEdit
    {
        public HyperLinkEdit()
        {
            var tb = TextBox;
            if (tb != null)
            {
                // The link color is fixed to blue and Properties.LinkColor is never read here,
                // unlike DevExpress, which paints the link in LinkColor.
                tb.ForeColor = Color.Blue;
                tb.Font = new Font(tb.Font, FontStyle.Underline);
                tb.Cursor = Cursors.Hand;
                tb.Click += (s, e) => { if (Properties.SingleClick) ShowBrowser(); };
                tb.DoubleClick += (s, e) => { if (!Properties.SingleClick) ShowBrowser(); };
            }
        }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemHyperLinkEdit(); }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemHyperLinkEdit Properties { get { return (RepositoryItemHyperLinkEdit)base.Properties; } }
        public event OpenLinkEventHandler OpenLink { add { Properties.OpenLink += value; } remove { Properties.OpenLink -= value; } }

        /// <summary>Opens the link: raises OpenLink and, unless handled, starts the link's program.</summary>
        public void ShowBrowser() { ShowBrowser(EditValue); }
        public void ShowBrowser(object linkValue)
        {
            var e = new OpenLinkEventArgs(linkValue);
            Properties.RaiseOpenLink(this, e);
            if (e.Handled || e.EditValue == null) return;
            var target = (Properties.Prefix ?? "") + Convert.ToString(e.EditValue);
            if (string.IsNullOrWhiteSpace(target)) return;
            try { Process.Start(target); } catch (Exception) { }
        }
    }

    public partial class PictureEdit : BaseEdit
    {
        public PictureEdit() { Size = new Size(100, 96); }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemPictureEdit(); }
        /// <summary>
        /// ShowMenu is never read and no context menu is attached, unlike DevExpress, which by
        /// default shows a menu for cut, copy, paste and load on right-click.
        /// </summary>
        protected override Control CreateInnerControl() { return new PictureBox { SizeMode = PictureBoxSizeMode.Zoom }; }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemPictureEdit Properties { get { return (RepositoryItemPictureEdit)base.Properties; } }
        PictureBox Box { get { return (PictureBox)InnerControl; } }

        public Image Image
        {
            get { return EditValue as Image ?? ToImage(EditValue); }
            // The value is stored as given because PictureStoreMode is never read, so an image is
            // not turned into a byte array, unlike DevExpress when PictureStoreMode is ByteArray.
            set { EditValue = value; }
        }

        static Image ToImage(object value)
        {
            var bytes = value as byte[];
            if (bytes == null || bytes.Length == 0) return null;
            try { return Image.FromStream(new MemoryStream(bytes)); } catch (ArgumentException) { return null; }
        }

        protected override void ShowValue(object value)
        {
            var b = Box;
            if (b == null) return;
            b.Image = value as Image ?? ToImage(value);
        }

        protected internal override void OnPropertiesChanged()
        {
            var b = Box;
            if (b != null && Properties != null)
                switch (Properties.SizeMode)
                {
                    case PictureSizeMode.Clip: b.SizeMode = PictureBoxSizeMode.Normal; break;
                    case PictureSizeMode.Stretch: b.SizeMode = PictureBoxSizeMode.StretchImage; break;
                    // Every other mode, DevExpress' Squeeze among them, is shown as Zoom here,
                    // which also enlarges small pictures, while DevExpress' Squeeze only shrinks
                    // pictures larger than the editor.
                    default: b.SizeMode = PictureBoxSizeMode.Zoom; break;
                }
            base.OnPropertiesChanged();
        }

        public override string Text { get { return ""; } set { } }
        public void LoadImage() { using (var d = new OpenFileDialog()) if (d.ShowDialog() == DialogResult.OK) Image = Image.FromFile(d.FileName); }
        public void CopyImage() { if (Image != null) Clipboard.SetImage(Image); }
        public void PasteImage() { if (Clipboard.ContainsImage()) Image = Clipboard.GetImage(); }
        public void CutImage() { CopyImage(); Image = null; }
    }

    public partial class MemoExEdit : PopupBaseEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemMemoExEdit(); }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemMemoExEdit Properties { get { return (RepositoryItemMemoExEdit)base.Properties; } }

        /// <summary>Opens the full text in a small window; OK takes the edited text.</summary>
        public override void ShowPopup()
        {
            if (!Properties.RaiseQueryPopUp(this)) return;
            using (var f = new Form { Text = "", Size = Properties.PopupFormSize.IsEmpty ? new Size(Math.Max(Width, 250), 150) : Properties.PopupFormSize, StartPosition = FormStartPosition.Manual, Location = PointToScreen(new Point(0, Height)), FormBorderStyle = FormBorderStyle.SizableToolWindow })
            {
                // AcceptsReturn is always true here, whatever Properties.AcceptsReturn says, and
                // the window has only an OK button, so any other way of closing it drops the edit,
                // unlike DevExpress, whose popup honours AcceptsReturn and offers OK and Cancel.
                var tb = new TextBox { Multiline = true, Dock = DockStyle.Fill, ScrollBars = Properties.ScrollBars, WordWrap = Properties.WordWrap, AcceptsReturn = true, Text = Convert.ToString(EditValue), ReadOnly = Properties.ReadOnly };
                var ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Dock = DockStyle.Bottom };
                f.Controls.Add(tb); f.Controls.Add(ok);
                Properties.RaisePopup(this, EventArgs.Empty);
                bool accept = f.ShowDialog(FindForm()) == DialogResult.OK && !Properties.ReadOnly;
                var e = new CloseUpEventArgs(tb.Text, accept);
                Properties.RaiseCloseUp(this, e);
                if (e.AcceptValue) SetEditValue(e.Value, true);
                Properties.RaiseClosed(this, EventArgs.Empty);
            }
        }
    }

    public partial class ColorEdit : PopupBaseEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemColorEdit(); }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemColorEdit Properties { get { return (RepositoryItemColorEdit)base.Properties; } }
        public Color Color
        {
            get { var v = EditValue; if (v is int) return Color.FromArgb((int)v); return v is Color ? (Color)v : Color.Empty; }
            set { EditValue = Properties.StoreColorAsInteger ? (object)value.ToArgb() : value; }
        }
        public override void ShowPopup()
        {
            // A standard color dialog is shown instead of DevExpress' palette popup, so
            // QueryPopUp, Popup, CloseUp and Closed are not raised here, and ShowSystemColors,
            // ShowWebColors and ShowMoreColorsButton are never read, unlike DevExpress.
            using (var d = new ColorDialog { Color = Color, FullOpen = Properties.ShowCustomColors })
                if (d.ShowDialog(FindForm()) == DialogResult.OK && !Properties.ReadOnly) { Color = d.Color; IsModified = true; }
        }
    }

    public partial class CalcEdit : PopupBaseEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemCalcEdit(); }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemCalcEdit Properties { get { return (RepositoryItemCalcEdit)base.Properties; } }
        public decimal Value { get { return EditValue == null ? 0m : Convert.ToDecimal(EditValue); } set { EditValue = value; } }
    }

    public partial class PopupContainerControl : PanelControl
    {
        public PopupContainerEdit OwnerEdit { get; internal set; }
    }

    public partial class PopupContainerEdit : PopupBaseEdit
    {
        Form _popup;
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemPopupContainerEdit(); }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemPopupContainerEdit Properties { get { return (RepositoryItemPopupContainerEdit)base.Properties; } }
        public event QueryResultValueEventHandler QueryResultValue { add { Properties.QueryResultValue += value; } remove { Properties.QueryResultValue -= value; } }
        public event QueryDisplayTextEventHandler QueryDisplayText { add { Properties.QueryDisplayText += value; } remove { Properties.QueryDisplayText -= value; } }
        public override bool IsPopupOpen { get { return _popup != null && _popup.Visible; } }

        /// <summary>Shows the popup control under the editor in a borderless window.</summary>
        public override void ShowPopup()
        {
            var pc = Properties.PopupControl;
            if (pc == null || !Properties.RaiseQueryPopUp(this)) return;
            pc.OwnerEdit = this;
            // ShowPopupCloseButton is never read, so this borderless window has no close button,
            // unlike DevExpress, which shows one by default.
            _popup = new Form { FormBorderStyle = FormBorderStyle.None, ShowInTaskbar = false, StartPosition = FormStartPosition.Manual, Size = pc.Size, Location = PointToScreen(new Point(0, Height)) };
            pc.Dock = DockStyle.Fill;
            _popup.Controls.Add(pc);
            _popup.Deactivate += (s, e) => { if (Properties.CloseOnOuterMouseClick) ClosePopup(); };
            pc.Visible = true;
            Properties.RaisePopup(this, EventArgs.Empty);
            _popup.Show(FindForm());
        }

        public override void ClosePopup()
        {
            if (_popup == null) return;
            var f = _popup; _popup = null;
            var pc = Properties.PopupControl;
            f.Controls.Remove(pc);
            f.Close();
            SetEditValue(Properties.RaiseQueryResultValue(this, EditValue), true);
            Properties.RaiseCloseUp(this, new CloseUpEventArgs(EditValue, true));
            Properties.RaiseClosed(this, EventArgs.Empty);
            PushDisplay();
        }
    }
}
