// Stand-in for DevExpress.XtraEditors.SimpleButton's ImageList and ImageIndex: the list is an
// ImageCollection or a Windows Forms ImageList, and the button shows the image at ImageIndex.
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraEditors
{
    public partial class SimpleButton
    {
        object _imageList;
        int _imageIndex = -1;

        public new object ImageList
        {
            get { return _imageList; }
            set { _imageList = value; ImageOptions.ImageList = value; ShowListImage(); }
        }

        public new int ImageIndex
        {
            get { return _imageIndex; }
            set { _imageIndex = value; ImageOptions.ImageIndex = value; ShowListImage(); }
        }

        void ShowListImage()
        {
            if (_imageIndex < 0) return;
            var collection = _imageList as ImageCollection;
            var list = _imageList as System.Windows.Forms.ImageList;
            if (collection != null && _imageIndex < collection.Images.Count) base.Image = collection.Images[_imageIndex];
            else if (list != null && _imageIndex < list.Images.Count) base.Image = list.Images[_imageIndex];
        }
    }
}
