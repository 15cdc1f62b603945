// Stand-in for DevExpress.XtraBars.RibbonGalleryBarItem and the ribbon gallery types (DevExpress Ribbon), pending their owner's version (dx-forms).
using System.Collections.Generic;
using System.Drawing;

namespace DevExpress.XtraBars.Ribbon
{
    public partial class GalleryItem
    {
        public GalleryItem() { }
        public string Caption { get; set; }
        public object Tag { get; set; }
        public Image Image { get; set; }
    }

    public partial class GalleryItemCollection : List<GalleryItem>
    {
        public void AddRange(GalleryItem[] items) { base.AddRange(items); }
    }

    public partial class GalleryItemGroup
    {
        public string Caption { get; set; }
        public GalleryItemCollection Items { get; } = new GalleryItemCollection();
    }

    public partial class GalleryItemGroupCollection : List<GalleryItemGroup>
    {
        public void AddRange(GalleryItemGroup[] groups) { base.AddRange(groups); }
    }

    public partial class InRibbonGallery
    {
        public int ColumnCount { get; set; }
        public Size ImageSize { get; set; }
        public GalleryItemGroupCollection Groups { get; } = new GalleryItemGroupCollection();
    }
}

namespace DevExpress.XtraBars
{
    public partial class RibbonGalleryBarItem : BarItem
    {
        public DevExpress.XtraBars.Ribbon.InRibbonGallery Gallery { get; } = new DevExpress.XtraBars.Ribbon.InRibbonGallery();
    }
}
