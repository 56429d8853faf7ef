// Stand-in for DevExpress (not served here): tab control and tab pages on the WinForms TabControl.
// Pages hidden with PageVisible leave the WinForms control and come back in their place.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraTab
{
    public enum TabHeaderLocation { Top, Bottom, Left, Right }

    public class XtraTabPageImageOptions
    {
        readonly XtraTabPage page;
        Image image;
        public XtraTabPageImageOptions(XtraTabPage page) { this.page = page; }
        public Image Image { get { return image; } set { image = value; page.Owner?.UpdateImages(); } }
    }

    public class XtraTabPage : TabPage
    {
        bool pageVisible = true, pageEnabled = true;
        public XtraTabPage() { ImageOptions = new XtraTabPageImageOptions(this); UseVisualStyleBackColor = true; }
        public XtraTabPage(string text) : this() { Text = text; }
        internal XtraTabControl Owner { get; set; }
        public XtraTabPageImageOptions ImageOptions { get; }
        public Image Image { get { return ImageOptions.Image; } set { ImageOptions.Image = value; } }
        /// <summary>
        /// Stored only; WinForms draws the headers and takes none of these appearance settings,
        /// unlike DevExpress.
        /// </summary>
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public string Tooltip { get { return ToolTipText; } set { ToolTipText = value; } }
        public bool PageVisible { get { return pageVisible; } set { pageVisible = value; Owner?.SyncPages(); } }
        /// <summary>
        /// Only selection is blocked, in OnSelecting; the header still looks enabled and the page's
        /// controls stay enabled, while DevExpress shows a disabled page as disabled.
        /// </summary>
        public bool PageEnabled { get { return pageEnabled; } set { pageEnabled = value; } }
        public XtraTabControl TabControl { get { return Owner; } }
    }

    // All the pages, shown and hidden; the WinForms control holds the shown ones in the same order.
    public class XtraTabPageCollection : IEnumerable<XtraTabPage>
    {
        readonly XtraTabControl owner;
        readonly List<XtraTabPage> pages = new List<XtraTabPage>();
        public XtraTabPageCollection(XtraTabControl owner) { this.owner = owner; }

        public int Count { get { return pages.Count; } }
        public XtraTabPage this[int index] { get { return pages[index]; } }
        public XtraTabPage Add() { return Add(""); }
        public XtraTabPage Add(string text) { var p = new XtraTabPage(text); Add(p); return p; }
        public void Add(XtraTabPage page) { Insert(pages.Count, page); }
        public void AddRange(XtraTabPage[] items) { foreach (var p in items) Insert(pages.Count, p); }
        public void Insert(int index, XtraTabPage page)
        {
            if (page == null || pages.Contains(page)) return;
            page.Owner = owner;
            pages.Insert(Math.Max(0, Math.Min(index, pages.Count)), page);
            owner.SyncPages();
        }
        public void Remove(XtraTabPage page) { if (pages.Remove(page)) { page.Owner = null; owner.RemoveNative(page); } }
        public void RemoveAt(int index) { Remove(pages[index]); }
        public void Clear() { foreach (var p in pages.ToArray()) Remove(p); }
        public bool Contains(XtraTabPage page) { return pages.Contains(page); }
        public int IndexOf(XtraTabPage page) { return pages.IndexOf(page); }
        public IEnumerator<XtraTabPage> GetEnumerator() { return pages.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return pages.GetEnumerator(); }
    }

    public class TabPageChangedEventArgs : EventArgs
    {
        public TabPageChangedEventArgs(XtraTabPage prevPage, XtraTabPage page) { PrevPage = prevPage; Page = page; }
        public XtraTabPage PrevPage { get; }
        public XtraTabPage Page { get; }
    }
    public delegate void TabPageChangedEventHandler(object sender, TabPageChangedEventArgs e);

    public class XtraTabControl : TabControl, ISupportInitialize
    {
        XtraTabPage lastPage;
        ImageList images;

        public XtraTabControl() { TabPages = new XtraTabPageCollection(this); }

        public new XtraTabPageCollection TabPages { get; }
        public event TabPageChangedEventHandler SelectedPageChanged;
        /// <summary>
        /// Kept but not applied, so skins and styles set on it do not change how the control looks.
        /// </summary>
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel(null);
        public TabHeaderLocation HeaderLocation
        {
            get { return (TabHeaderLocation)Alignment; }
            set { Alignment = value == TabHeaderLocation.Bottom ? TabAlignment.Bottom : value == TabHeaderLocation.Left ? TabAlignment.Left : value == TabHeaderLocation.Right ? TabAlignment.Right : TabAlignment.Top; }
        }

        public XtraTabPage SelectedTabPage
        {
            get { return SelectedTab as XtraTabPage; }
            set { if (value != null && value.PageVisible && base.TabPages.Contains(value)) SelectedTab = value; }
        }

        public int SelectedTabPageIndex
        {
            get { return SelectedTabPage == null ? -1 : TabPages.IndexOf(SelectedTabPage); }
            set { if (value >= 0 && value < TabPages.Count) SelectedTabPage = TabPages[value]; }
        }

        public void BeginInit() { }
        public void EndInit() { SyncPages(); }

        internal void RemoveNative(XtraTabPage page) { base.TabPages.Remove(page); }

        // Puts the visible pages into the WinForms control in collection order.
        internal void SyncPages()
        {
            var selected = SelectedTab;
            int n = 0;
            foreach (var p in TabPages)
            {
                if (!p.PageVisible) { if (base.TabPages.Contains(p)) base.TabPages.Remove(p); continue; }
                if (n >= base.TabPages.Count || base.TabPages[n] != p)
                {
                    if (base.TabPages.Contains(p)) base.TabPages.Remove(p);
                    base.TabPages.Insert(n, p);
                }
                n++;
            }
            if (selected != null && base.TabPages.Contains(selected) && SelectedTab != selected) SelectedTab = selected;
            UpdateImages();
        }

        internal void UpdateImages()
        {
            bool any = false;
            foreach (var p in TabPages) if (p.Image != null) any = true;
            if (!any) return;
            if (images == null) { images = new ImageList { ColorDepth = ColorDepth.Depth32Bit }; ImageList = images; }
            images.Images.Clear();
            foreach (var p in TabPages) { if (p.Image != null) { images.Images.Add(p.Image); p.ImageIndex = images.Images.Count - 1; } else p.ImageIndex = -1; }
        }

        protected override void OnSelecting(TabControlCancelEventArgs e)
        {
            base.OnSelecting(e);
            if (e.Cancel || !(e.TabPage is XtraTabPage page)) return;
            if (!page.PageEnabled) e.Cancel = true;
        }

        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            var page = SelectedTabPage;
            if (page == lastPage) return;
            var prev = lastPage;
            lastPage = page;
            SelectedPageChanged?.Invoke(this, new TabPageChangedEventArgs(prev, page));
        }
    }
}
