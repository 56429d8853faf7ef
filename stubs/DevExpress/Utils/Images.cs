// Stand-in for DevExpress (not served here): image collections, kept as a plain list of images with keys.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;

namespace DevExpress.Utils
{
    [Serializable]
    public class ImageCollectionStreamer { }

    public class ImageCollectionImages : List<Image>
    {
        readonly List<string> keys = new List<string>();
        public void SetKeyName(int index, string name)
        {
            while (keys.Count <= index) keys.Add(null);
            keys[index] = name;
        }
        public int IndexOfKey(string key) { return keys.IndexOf(key); }
        public Image this[string key] { get { int i = IndexOfKey(key); return i >= 0 && i < Count ? this[i] : null; } }
        public void Insert(int index, Image image, string key)
        {
            index = Math.Max(0, Math.Min(index, Count));
            Insert(index, image);
            while (keys.Count < index) keys.Add(null);
            keys.Insert(index, key);
        }
    }

    public partial class ImageCollection : Component, ISupportInitialize
    {
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
        public ImageCollection() { }
        public ImageCollection(IContainer container) : this() { container?.Add(this); }
        public ImageCollectionImages Images { get; } = new ImageCollectionImages();
        public Size ImageSize { get; set; } = new Size(16, 16);
        public ImageCollectionStreamer ImageStream { get; set; }
        public int Count { get { return Images.Count; } }

        public void InsertImage(Image image, string name, Type resourceType, int index) { Images.Insert(index, image, name); }

        public static Image GetImageListImage(object images, int index)
        {
            if (images is ImageCollection c) return index >= 0 && index < c.Images.Count ? c.Images[index] : null;
            if (images is System.Windows.Forms.ImageList l) return index >= 0 && index < l.Images.Count ? l.Images[index] : null;
            return null;
        }
    }
}
