// Stand-in for DevExpress (not served here): the ribbon, its pages and groups, and galleries.
// The ribbon shows as tabs (one per page) each holding a tool strip of its groups' links.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraBars.Ribbon
{
    [Flags] public enum RibbonItemStyles { Default = 0, Large = 1, SmallWithText = 2, SmallWithoutText = 4, All = 7 }
    public enum ReduceOperationBehavior { Single, UntilAvailable }
    public enum ReduceOperationType { LargeButtons, SmallButtonsWithText, ButtonGroups, Gallery, CollapseGroup }

    public class ReduceOperation
    {
        public ReduceOperationBehavior Behavior { get; set; }
        public string GroupName { get; set; }
        public int ItemLinkIndex { get; set; }
        public int ItemLinksCount { get; set; }
        public ReduceOperationType Operation { get; set; }
    }

    public class RibbonCollection<T> : IEnumerable
    {
        internal readonly List<T> list = new List<T>();
        readonly Action changed;
        internal RibbonCollection(Action changed) { this.changed = changed; }
        public int Count => list.Count;
        public T this[int index] => list[index];
        public void Add(T value) { list.Add(value); changed?.Invoke(); }
        public void AddRange(T[] values) { list.AddRange(values); changed?.Invoke(); }
        public void Remove(T value) { list.Remove(value); changed?.Invoke(); }
        public void Clear() { list.Clear(); changed?.Invoke(); }
        public bool Contains(T value) => list.Contains(value);
        public IEnumerator GetEnumerator() => list.GetEnumerator();
    }

    public partial class RibbonControl : Control, ISupportInitialize
    {
        readonly TabControl tabs = new TabControl { Dock = DockStyle.Fill };

        public RibbonControl()
        {
            Manager = new BarManager();
            Pages = new RibbonCollection<RibbonPage>(Rebuild);
            PageCategories = new RibbonCollection<RibbonPageCategory>(Rebuild);
            ExpandCollapseItem = new BarButtonItem { Name = "ExpandCollapseItem", Visibility = BarItemVisibility.Never };
            SearchEditItem = new BarEditItem { Name = "SearchEditItem", Visibility = BarItemVisibility.Never };
            Dock = DockStyle.Top;
            // This stub gives the ribbon a fixed height of 100, whereas DevExpress sizes the
            // ribbon itself from its pages and items.
            Height = 100;
            Controls.Add(tabs);
        }

        // The ribbon's items belong to a bar manager of its own.
        public BarManager Manager { get; }
        public BarItems Items => Manager.Items;
        public BarManagerCollection<RepositoryItem> RepositoryItems => Manager.RepositoryItems;
        public int MaxItemId { get { return Manager.MaxItemId; } set { Manager.MaxItemId = value; } }
        public RibbonCollection<RibbonPage> Pages { get; }
        public RibbonCollection<RibbonPageCategory> PageCategories { get; }
        public BarButtonItem ExpandCollapseItem { get; }
        public BarEditItem SearchEditItem { get; }
        public bool AutoSizeItems { get; set; }
        public void BeginInit() { Manager.BeginInit(); }
        public void EndInit() { Manager.EndInit(); Rebuild(); }

        /// <summary>
        /// The pages of every category are listed whether or not the category is Visible, and its
        /// Color is never drawn, unlike DevExpress, where a hidden category hides its pages.
        /// </summary>
        IEnumerable<RibbonPage> AllPages => Pages.list.Concat(PageCategories.list.SelectMany(c => c.Pages.list));

        internal void Rebuild()
        {
            if (Manager.Initializing) return;
            foreach (TabPage t in tabs.TabPages) foreach (var s in t.Controls.OfType<ToolStrip>()) BarLinks.Release(s.Items);
            tabs.TabPages.Clear();
            foreach (var page in AllPages.Where(p => p.Visible))
            {
                page.Ribbon = this;
                var tab = new TabPage(page.Text ?? page.Name ?? "") { Tag = page };
                var strip = new ToolStrip { Dock = DockStyle.Fill, GripStyle = ToolStripGripStyle.Hidden, LayoutStyle = ToolStripLayoutStyle.Flow };
                var links = new BarItemLinkCollection(null);
                foreach (var group in page.Groups.list.Where(g => g.Visible))
                {
                    group.Page = page;
                    bool first = true;
                    // The links of all visible groups of a page join one flat strip, each group
                    // after the first starting with a separator, and group captions are not shown;
                    // DevExpress draws each group as its own captioned box.
                    foreach (var l in group.ItemLinks.List) { var n = links.Add(l.Item, first && links.Count > 0); n.Visible = l.Visible; first = false; }
                }
                BarLinks.Fill(strip.Items, links, ViewPlace.Tool);
                tab.Controls.Add(strip);
                tabs.TabPages.Add(tab);
            }
        }
    }

    public partial class RibbonPageCategory : Component
    {
        public RibbonPageCategory() { Pages = new RibbonCollection<RibbonPage>(() => Ribbon?.Rebuild()); }
        public RibbonControl Ribbon { get; internal set; }
        public RibbonCollection<RibbonPage> Pages { get; }
        public string Name { get; set; }
        public string Text { get; set; }
        public Color Color { get; set; }
        public bool Visible { get; set; } = true;
        public object Tag { get; set; }
    }

    public partial class RibbonPage : Component
    {
        string text;
        bool visible = true;
        public RibbonPage() { Groups = new RibbonCollection<RibbonPageGroup>(() => Ribbon?.Rebuild()); }
        public RibbonPage(string text) : this() { this.text = text; }
        public RibbonControl Ribbon { get; internal set; }
        public RibbonCollection<RibbonPageGroup> Groups { get; }
        /// <summary>
        /// Reduce operations are only stored here and never applied when the ribbon narrows,
        /// whereas DevExpress uses them to shrink groups step by step.
        /// </summary>
        public List<ReduceOperation> ReduceOperations { get; } = new List<ReduceOperation>();
        public string Name { get; set; }
        public string Text { get { return text; } set { text = value; Ribbon?.Rebuild(); } }
        public bool Visible { get { return visible; } set { visible = value; Ribbon?.Rebuild(); } }
        public object Tag { get; set; }
    }

    public partial class RibbonPageGroup : Component
    {
        bool visible = true;
        public RibbonPageGroup() { ItemLinks = new BarItemLinkCollection(() => Page?.Ribbon?.Rebuild()); }
        public RibbonPageGroup(string text) : this() { Text = text; }
        public RibbonPage Page { get; internal set; }
        public BarItemLinkCollection ItemLinks { get; }
        public string Name { get; set; }
        public string Text { get; set; }
        public bool Visible { get { return visible; } set { visible = value; Page?.Ribbon?.Rebuild(); } }
        public DefaultBoolean CaptionButtonVisible { get; set; }
        public bool AllowTextClipping { get; set; } = true;
        public object Tag { get; set; }
    }

    // The category's colours and the group's caption image, as designer code sets them.
    public partial class RibbonPageCategory { public DevExpress.Utils.AppearanceObject Appearance { get; } = new DevExpress.Utils.AppearanceObject(); }
    public partial class RibbonPageGroup { public RibbonPageGroupImageOptions ImageOptions { get; } = new RibbonPageGroupImageOptions(); }
    public class RibbonPageGroupImageOptions { public Image Image { get; set; } }

    public partial class RibbonStatusBar : Control
    {
        public RibbonStatusBar() { ItemLinks = new BarItemLinkCollection(null); Dock = DockStyle.Bottom; Height = 24; }
        public RibbonControl Ribbon { get; set; }
        /// <summary>
        /// These links are never shown in this stub, since the collection has no change callback
        /// and the bar draws nothing, unlike DevExpress, which displays the status bar's items.
        /// </summary>
        public BarItemLinkCollection ItemLinks { get; }
    }

    public partial class RibbonForm : DevExpress.XtraEditors.XtraForm
    {
        public RibbonControl Ribbon { get; set; }
        public RibbonStatusBar StatusBar { get; set; }
    }

    public class GalleryItemAppearances
    {
        public AppearanceObject Normal { get; } = new AppearanceObject();
        public AppearanceObject Hovered { get; } = new AppearanceObject();
        public AppearanceObject Pressed { get; } = new AppearanceObject();
    }

    public class GalleryAppearances
    {
        public GalleryItemAppearances ItemCaptionAppearance { get; } = new GalleryItemAppearances();
        public GalleryItemAppearances ItemDescriptionAppearance { get; } = new GalleryItemAppearances();
    }

    public partial class GalleryItem
    {
        public string Caption { get; set; }
        public string Description { get; set; }
        public Image Image { get; set; }
    }

    public partial class GalleryItemGroup
    {
        public GalleryItemGroup() { Items = new RibbonCollection<GalleryItem>(null); }
        public string Caption { get; set; }
        public RibbonCollection<GalleryItem> Items { get; }
    }

    // The layout settings of a gallery and its groups of items.
    public class BaseGallery
    {
        public BaseGallery() { Groups = new RibbonCollection<GalleryItemGroup>(null); }
        public RibbonCollection<GalleryItemGroup> Groups { get; }
        public GalleryAppearances Appearance { get; } = new GalleryAppearances();
        public bool AllowFilter { get; set; } = true;
        public int ColumnCount { get; set; }
        public int RowCount { get; set; }
        public Size ImageSize { get; set; }
        public Gallery.ShowScrollBar ShowScrollBar { get; set; }
        public bool ShowGroupCaption { get; set; } = true;
        public bool ShowItemText { get; set; }
        public bool ShowItemImage { get; set; } = true;
        public object ItemImageLayout { get; set; }
        public object ItemImageLocation { get; set; }
        public Padding ItemImagePadding { get; set; }
        public Padding ItemTextPadding { get; set; }
    }

    public class GalleryDropDown : PopupControl, ISupportInitialize
    {
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
        public GalleryDropDown() { }
        public GalleryDropDown(IContainer container) { container?.Add(this); }
        public BaseGallery Gallery { get; } = new BaseGallery();
        public RibbonControl Ribbon { get; set; }
    }

    // A gallery item in a bar or ribbon (shown as a plain button).
    public partial class RibbonGalleryBarItem : BarItem
    {
        public BaseGallery Gallery { get; } = new BaseGallery();
    }
}

namespace DevExpress.XtraBars.Ribbon.Gallery
{
    public enum ShowScrollBar { Auto, Show, Hide }
}

namespace DevExpress.XtraBars.Commands
{
    public class CommandBarGalleryDropDown : DevExpress.XtraBars.Ribbon.GalleryDropDown
    {
        public CommandBarGalleryDropDown() { }
        public CommandBarGalleryDropDown(IContainer container) : base(container) { }
    }
}
