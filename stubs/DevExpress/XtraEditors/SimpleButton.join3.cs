// Stand-in for DevExpress.XtraEditors.SimpleButton.ImageList/ImageIndex: the button shows the image of the
// given index from an ImageCollection or a Windows Forms ImageList.
using System.Drawing;

namespace DevExpress.XtraEditors
{
    public partial class SimpleButton
    {
        public new object ImageList { get { return ImageOptions.ImageList; } set { ImageOptions.ImageList = value; ShowListImage(); } }
        public new int ImageIndex { get { return ImageOptions.ImageIndex; } set { ImageOptions.ImageIndex = value; ShowListImage(); } }

        void ShowListImage()
        {
            int i = ImageOptions.ImageIndex;
            Image img = null;
            var dx = ImageOptions.ImageList as DevExpress.Utils.ImageCollection;
            var wf = ImageOptions.ImageList as System.Windows.Forms.ImageList;
            if (dx != null) img = dx.ImageSource.Images[i];
            else if (wf != null && i >= 0 && i < wf.Images.Count) img = wf.Images[i];
            if (img != null) Image = img;
        }
    }
}
