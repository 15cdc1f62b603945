// Stand-in for Vintasoft.Annotation.AnnotationViewer.Images and Vintasoft.Imaging.ImageCollection:
// the images the viewer holds (here the one image it shows).
using Vintasoft.Imaging;

namespace Vintasoft.Annotation
{
    public partial class AnnotationViewer
    {
        ImageCollection _images;
        public ImageCollection Images => _images ?? (_images = new ImageCollection(this));
    }
}

namespace Vintasoft.Imaging
{
    public class ImageCollection
    {
        readonly Vintasoft.Annotation.AnnotationViewer _viewer;
        internal ImageCollection(Vintasoft.Annotation.AnnotationViewer viewer) { _viewer = viewer; }

        /// <summary>Takes every image out of the viewer and releases it.</summary>
        public void ClearAndDisposeItems()
        {
            var image = _viewer.Image;
            _viewer.Image = null;
            image?.Dispose();
        }
    }
}
