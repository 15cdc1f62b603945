// Stand-in for DevExpress.XtraBars.Ribbon galleries (GalleryDropDown, gallery, groups and items), SkinRibbonGalleryBarItem and
// XtraBars.Helpers.SkinHelper: a gallery drop-down shows its items as a menu; a click raises the gallery's ItemClick.
using System;
using System.Collections;
using System.Linq;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraBars.Ribbon.Gallery
{
    public enum ShowScrollBar { Auto, Show, Hide }
}

namespace DevExpress.XtraBars.Ribbon
{
    public partial class GalleryItem
    {
        public GalleryItem() { }
        public GalleryItem(Image image, string caption, string description) { Image = image; Caption = caption; Description = description; }
        public string Caption { get; set; }
        public string Description { get; set; }
        public Image Image { get; set; }
        public object Tag { get; set; }
        public object Value { get; set; }
        public bool Checked { get; set; }
        public bool Visible { get; set; } = true;
        public bool Enabled { get; set; } = true;
        public string Hint { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public GalleryItemGroup GalleryGroup { get; internal set; }
        public override string ToString() { return Caption; }
    }

    public partial class GalleryItemCollection : CollectionBase
    {
        readonly GalleryItemGroup _group;
        public GalleryItemCollection(GalleryItemGroup group) { _group = group; }
        public GalleryItem this[int index] { get { return (GalleryItem)List[index]; } }
        public int Add(GalleryItem item) { return List.Add(item); }
        public void AddRange(GalleryItem[] items) { foreach (var i in items) List.Add(i); }
        protected override void OnInsertComplete(int index, object value) { ((GalleryItem)value).GalleryGroup = _group; }
    }

    public partial class GalleryItemGroup
    {
        public GalleryItemGroup() { Items = new GalleryItemCollection(this); }
        public string Caption { get; set; }
        public bool Visible { get; set; } = true;
        public object Tag { get; set; }
        public GalleryItemCollection Items { get; }
    }

    public partial class GalleryItemGroupCollection : CollectionBase
    {
        public GalleryItemGroup this[int index] { get { return (GalleryItemGroup)List[index]; } }
        public int Add(GalleryItemGroup group) { return List.Add(group); }
        public void AddRange(GalleryItemGroup[] groups) { foreach (var g in groups) List.Add(g); }
    }

    public partial class GalleryItemAppearances
    {
        public StateAppearances ItemCaptionAppearance { get; } = new StateAppearances();
        public StateAppearances ItemDescriptionAppearance { get; } = new StateAppearances();
    }

    public partial class GalleryItemClickEventArgs : EventArgs
    {
        public GalleryItemClickEventArgs(object gallery, GalleryItem item) { Gallery = gallery; Item = item; }
        public object Gallery { get; }
        public GalleryItem Item { get; }
    }
    public delegate void GalleryItemClickEventHandler(object sender, GalleryItemClickEventArgs e);

    public partial class BaseGallery
    {
        public GalleryItemGroupCollection Groups { get; } = new GalleryItemGroupCollection();
        public GalleryItemAppearances Appearance { get; } = new GalleryItemAppearances();
        public int ColumnCount { get; set; }
        public int RowCount { get; set; }
        public Size ImageSize { get; set; }
        public bool AllowFilter { get; set; } = true;
        public bool ShowGroupCaption { get; set; } = true;
        public bool ShowItemText { get; set; }
        public DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar ShowScrollBar { get; set; }
        public DevExpress.Skins.SkinPaddingEdges ItemTextPadding { get; set; }
        public DevExpress.Skins.SkinPaddingEdges ItemImagePadding { get; set; }
        public Locations ItemImageLocation { get; set; }
        public DevExpress.Utils.Drawing.ImageLayoutMode ItemImageLayout { get; set; }
        public event GalleryItemClickEventHandler ItemClick;
        public void PerformItemClick(GalleryItem item) { ItemClick?.Invoke(this, new GalleryItemClickEventArgs(this, item)); }
    }

    public partial class GalleryControlGallery : BaseGallery { }
    public partial class InDropDownGallery : BaseGallery { }
    public partial class RibbonGalleryBarItemGallery : BaseGallery { }

    /// <summary>A popup menu that shows its gallery's items.</summary>
    public partial class GalleryDropDown : PopupMenu
    {
        public GalleryDropDown() { Gallery = new InDropDownGallery(); BeforePopup += (s, e) => Fill(); }
        public GalleryDropDown(IContainer container) : this() { container?.Add(this); }
        public InDropDownGallery Gallery { get; }
        /// <summary>
        /// Every visible item of every group becomes a plain menu button, including items in groups
        /// whose Visible is false, and Checked and Hint are ignored. DevExpress shows a drop-down
        /// gallery of item images and captions and skips hidden groups.
        /// </summary>
        void Fill()
        {
            ItemLinks.Clear();
            foreach (GalleryItemGroup g in Gallery.Groups)
                foreach (GalleryItem i in g.Items)
                {
                    if (!i.Visible) continue;
                    var item = i;
                    var b = new BarButtonItem { Caption = i.Caption, Glyph = i.Image, Enabled = i.Enabled };
                    b.ItemClick += (s, e) => Gallery.PerformItemClick(item);
                    ItemLinks.Add(b);
                }
        }
    }

    public partial class RibbonGalleryBarItem : BarItem
    {
        public RibbonGalleryBarItem() { }
        public RibbonGalleryBarItemGallery Gallery { get; } = new RibbonGalleryBarItemGallery();
        public GalleryDropDown GalleryDropDown { get; set; }
    }
}

namespace DevExpress.XtraBars
{
    /// <summary>A gallery bar item that lists the look-and-feel skins.</summary>
    public partial class SkinRibbonGalleryBarItem : DevExpress.XtraBars.Ribbon.RibbonGalleryBarItem { }
}

namespace DevExpress.XtraBars.Helpers
{
    public static partial class SkinHelper
    {
        /// <summary>Fills a gallery with the skin names; a click sets the default look-and-feel skin.</summary>
        public static void InitSkinGallery(DevExpress.XtraBars.Ribbon.RibbonGalleryBarItem galleryItem, bool useDefaultCustomSkins)
        {
            var group = new DevExpress.XtraBars.Ribbon.GalleryItemGroup { Caption = "Skins" };
            // Uses a fixed list of names plus the bonus skins, with no preview images, and ignores
            // useDefaultCustomSkins. DevExpress builds this gallery from the registered skins,
            // with their images.
            foreach (var name in new[] { "DevExpress Style", "Office 2019 Colorful", "Office 2016 Colorful", "The Bezier", "Basic" }.Concat(DevExpress.UserSkins.BonusSkins.Registered).ToList())
                group.Items.Add(new DevExpress.XtraBars.Ribbon.GalleryItem(null, name, "") { Tag = name });
            galleryItem.Gallery.Groups.Clear();
            galleryItem.Gallery.Groups.Add(group);
            galleryItem.Gallery.ItemClick += (s, e) => DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle((string)e.Item.Tag);
        }
    }
}

namespace DevExpress.XtraBars.Ribbon
{
    /// <summary>A recent-file entry of an application menu: caption number, text, a pin image that toggles Checked, LabelClick.</summary>
    public partial class AppMenuFileLabel : Control
    {
        readonly Label _caption = new Label { Dock = DockStyle.Left, Width = 24, TextAlign = ContentAlignment.MiddleLeft };
        readonly Label _text = new Label { Dock = DockStyle.Fill, TextAlign = ContentAlignment.MiddleLeft };
        readonly PictureBox _pin = new PictureBox { Dock = DockStyle.Right, Width = 20, SizeMode = PictureBoxSizeMode.CenterImage };
        readonly ToolTip _tip = new ToolTip();
        bool _checked;
        Image _image, _selectedImage;
        string _toolTip = "";

        public AppMenuFileLabel()
        {
            Height = 22;
            Controls.Add(_text); Controls.Add(_caption); Controls.Add(_pin);
            _text.Click += (s, e) => LabelClick?.Invoke(this, EventArgs.Empty);
            _caption.Click += (s, e) => LabelClick?.Invoke(this, EventArgs.Empty);
            _pin.Click += (s, e) => Checked = !Checked;
        }

        public string Caption { get { return _caption.Text; } set { _caption.Text = value; } }
        public override string Text { get { return base.Text; } set { base.Text = value; if (_text != null) _text.Text = value; } }
        public bool AutoHeight { get; set; }
        public Image Image { get { return _image; } set { _image = value; ShowPin(); } }
        public Image SelectedImage { get { return _selectedImage; } set { _selectedImage = value; ShowPin(); } }
        public string ToolTip { get { return _toolTip; } set { _toolTip = value ?? ""; _tip.SetToolTip(_text, _toolTip); } }
        public bool Checked { get { return _checked; } set { _checked = value; ShowPin(); CheckedChanged?.Invoke(this, EventArgs.Empty); } }
        public event EventHandler LabelClick;
        public event EventHandler CheckedChanged;
        void ShowPin() { if (_pin != null) _pin.Image = _checked ? _selectedImage : _image; }
        public override Color BackColor { get { return base.BackColor; } set { base.BackColor = value; if (_text != null) _text.BackColor = value; } }
        public override Color ForeColor { get { return base.ForeColor; } set { base.ForeColor = value; if (_text != null) _text.ForeColor = value; } }
        protected override void Dispose(bool disposing) { if (disposing) _tip.Dispose(); base.Dispose(disposing); }
    }
}
