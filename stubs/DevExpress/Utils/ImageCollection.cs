// Stand-in for DevExpress.Utils.ImageCollection and ImageCollectionStreamer: a list of images.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Runtime.Serialization;
using System.Windows.Forms;

namespace DevExpress.Utils
{
    public partial class Images : CollectionBase
    {
        readonly List<string> _keys = new List<string>();
        public Image this[int index] { get { return index >= 0 && index < Count ? (Image)List[index] : null; } }
        public Image this[string key] { get { int i = _keys.IndexOf(key); return i >= 0 ? this[i] : null; } }
        public int Add(Image image) { _keys.Add(""); return List.Add(image); }
        public int Add(Image image, string key) { _keys.Add(key); return List.Add(image); }
        public void AddRange(Image[] images) { foreach (var i in images) Add(i); }
        public string[] Keys { get { return _keys.ToArray(); } }
        public void SetKeyName(int index, string name) { while (_keys.Count <= index) _keys.Add(""); _keys[index] = name; }
        public void Insert(int index, Image image, string key) { if (index < 0 || index > Count) index = Count; while (_keys.Count < Count) _keys.Add(""); List.Insert(index, image); _keys.Insert(index, key); }
        protected override void OnClearComplete() { _keys.Clear(); }
    }

    public partial class ImageCollection : Component, ISupportInitialize
    {
        public ImageCollection() { }
        public ImageCollection(IContainer container) { container?.Add(this); }
        public Images Images { get; } = new Images();
        /// <summary>The collection that holds the images (a plain collection holds its own).</summary>
        public virtual ImageCollection ImageSource { get { return this; } }
        public System.Windows.Forms.Control ParentControl { get; set; }
        public Size ImageSize { get; set; } = new Size(16, 16);
        public Color TransparentColor { get; set; }
        public ImageCollectionStreamer ImageStream
        {
            get { return new ImageCollectionStreamer(this); }
            set { if (value != null) foreach (var i in value.Images) Images.Add(i); }
        }
        public void AddImage(Image image) { Images.Add(image); }
        public void InsertImage(Image image, string name, Type resourceType, int index) { Images.Insert(index, image, name); }
        public void AddImage(Image image, string key) { Images.Add(image, key); }
        public void BeginInit() { }
        public void EndInit() { }
    }

    [Serializable]
    public partial class ImageCollectionStreamer : ISerializable
    {
        internal readonly List<Image> Images = new List<Image>();
        public ImageCollectionStreamer() { }
        public ImageCollectionStreamer(ImageCollection owner) { if (owner != null) foreach (Image i in owner.Images) Images.Add(i); }
        protected ImageCollectionStreamer(SerializationInfo info, StreamingContext context) { }
        /// <summary>
        /// Writes nothing, and the protected constructor above reads nothing, so a serialized
        /// streamer comes back empty, whereas DevExpress stores the image data.
        /// </summary>
        public void GetObjectData(SerializationInfo info, StreamingContext context) { }
    }
}
