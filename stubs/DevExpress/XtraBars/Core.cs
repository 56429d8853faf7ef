// Stand-in for DevExpress (not served here): bar manager, bars and bar items, shown on WinForms
// MenuStrip/ToolStrip/StatusStrip. Written from the callers in App; the report, spreadsheet and
// rich-text command items of other families derive from these names.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraBars
{
    public enum BarItemPaintStyle { Standard, Caption, CaptionInMenu, CaptionGlyph }
    public enum BarItemVisibility { Always, Never, OnlyInCustomizing, OnlyInRuntime }
    public enum BarDockStyle { None, Left, Top, Right, Bottom, Standalone }
    [Flags] public enum BarCanDockStyle { Floating = 1, Left = 2, Top = 4, Right = 8, Bottom = 16, Standalone = 32, All = 63 }
    public enum BarItemLinkAlignment { Default, Left, Right, Far }
    public enum BarStaticItemSize { None, Content, Spring }
    public enum CheckBoxVisibility { None, BeforeText, AfterText }
    public enum BarButtonStyle { Default, Check, DropDown, CheckDropDown }
    public enum MenuDrawMode { Default, LargeImagesText, SmallImagesText, LargeImagesTextDescription }
    public enum BarItemImageToTextAlignment { Default, BeforeText, AfterText, AboveText, BelowText }
    [Flags] public enum BarLinkUserDefines { None = 0, Caption = 1, PaintStyle = 2, KeyTip = 4, Width = 8, Glyph = 16 }

    public delegate void ItemClickEventHandler(object sender, ItemClickEventArgs e);

    public class ItemClickEventArgs : EventArgs
    {
        public ItemClickEventArgs(BarItem item, BarItemLink link) { Item = item; Link = link; }
        public BarItem Item { get; }
        public BarItemLink Link { get; }
    }

    public class BarShortcut
    {
        public BarShortcut(Keys key) { Key = key; }
        public Keys Key { get; }
    }

    // One appearance of an item in a bar, a sub-menu, a popup menu or a ribbon group.
    public class BarItemLink
    {
        internal BarItemLink(BarItem item, bool beginGroup) { Item = item; BeginGroup = beginGroup; }
        public BarItem Item { get; }
        public BarItemLinkCollection Links { get; internal set; }
        /// <summary>
        /// Setting a link's caption here renames the item, and with it every other link of that
        /// item; in DevExpress a link can carry its own caption without changing the item.
        /// </summary>
        public string Caption { get { return Item.Caption; } set { Item.Caption = value; } }
        public string KeyTip { get; set; }
        bool beginGroup, visible = true;
        public bool BeginGroup { get { return beginGroup; } set { beginGroup = value; Links?.Changed(); } }
        public bool Visible { get { return visible; } set { visible = value; Item.UpdateViews(); } }
    }

    public class BarItemLinkCollection : IEnumerable
    {
        readonly List<BarItemLink> links = new List<BarItemLink>();
        readonly Action changed;
        internal BarItemLinkCollection(Action changed) { this.changed = changed; }
        internal void Changed() { changed?.Invoke(); }
        public int Count => links.Count;
        public BarItemLink this[int index] => links[index];
        public BarItemLink Add(BarItem item) { return Add(item, false); }
        public BarItemLink Add(BarItem item, string keyTip) { var l = Add(item, false); l.KeyTip = keyTip; return l; }
        public BarItemLink Add(BarItem item, bool beginGroup)
        {
            var link = new BarItemLink(item, beginGroup) { Links = this };
            links.Add(link);
            Changed();
            return link;
        }
        public void AddRange(BarItem[] items) { foreach (var i in items) Add(i); }
        public void Remove(BarItemLink link) { links.Remove(link); Changed(); }
        public void Clear() { links.Clear(); Changed(); }
        public IEnumerator GetEnumerator() => links.GetEnumerator();
        internal List<BarItemLink> List => links;
    }

    // The designer's description of a link; adding it to LinksPersistInfo adds the link.
    public class LinkPersistInfo
    {
        public LinkPersistInfo() { }
        public LinkPersistInfo(BarItem item) : this(item, false) { }
        public LinkPersistInfo(BarItem item, bool beginGroup) { Item = item; BeginGroup = beginGroup; }
        /// <summary>
        /// This stub keeps only the item, beginGroup, visible and keyTip arguments; the caption,
        /// width, glyph and paint style are dropped, whereas DevExpress applies them to the new
        /// link.
        /// </summary>
        public LinkPersistInfo(BarLinkUserDefines userDefine, BarItem item, string caption, bool beginGroup, bool visible,
            bool mostRecentlyUsed, int width, Image glyph, BarItemPaintStyle paintStyle, string keyTip, string dropDownKeyTip)
            : this(item, beginGroup) { Visible = visible; KeyTip = keyTip; }
        public BarItem Item { get; set; }
        public bool BeginGroup { get; set; }
        public bool Visible { get; set; } = true;
        public string KeyTip { get; set; }
    }

    public class LinksInfo : IEnumerable
    {
        readonly List<LinkPersistInfo> infos = new List<LinkPersistInfo>();
        readonly BarItemLinkCollection links;
        internal LinksInfo(BarItemLinkCollection links) { this.links = links; }
        public int Count => infos.Count;
        public void Add(LinkPersistInfo info)
        {
            infos.Add(info);
            var link = links.Add(info.Item, info.BeginGroup);
            link.KeyTip = info.KeyTip;
            if (!info.Visible) link.Visible = false;
        }
        public void AddRange(LinkPersistInfo[] infos) { foreach (var i in infos) Add(i); }
        public IEnumerator GetEnumerator() => infos.GetEnumerator();
    }

    // Where a view of an item is shown: in a drop-down menu, the main menu bar, a tool bar or a status bar.
    internal enum ViewPlace { Menu, MainMenu, Tool, Status }

    public class BarItemAppearance
    {
        public AppearanceObject Normal { get; } = new AppearanceObject();
        public AppearanceObject Hovered { get; } = new AppearanceObject();
        public AppearanceObject Pressed { get; } = new AppearanceObject();
    }

    public class BarItemImageOptions
    {
        readonly BarItem owner;
        internal BarItemImageOptions(BarItem owner) { this.owner = owner; }
        Image image;
        public Image Image { get { return image; } set { image = value; owner.UpdateViews(); } }
        public Image LargeImage { get; set; }
    }

    public partial class BarItem : Component
    {
        internal readonly List<ToolStripItem> views = new List<ToolStripItem>();
        string caption = "", hint, shortcutText;
        bool enabled = true;
        BarItemVisibility visibility;
        BarItemPaintStyle paintStyle;
        BarItemLinkAlignment alignment;
        BarShortcut shortcut;

        public BarItem()
        {
            ImageOptions = new BarItemImageOptions(this);
            ItemAppearance.Normal.Changed += (s, e) => UpdateViews();
        }
        public BarItem(BarManager manager, string caption) : this()
        {
            this.caption = caption ?? "";
            manager?.Items.Add(this);
        }

        public event ItemClickEventHandler ItemClick;
        public event ItemClickEventHandler ItemDoubleClick;

        public BarManager Manager { get; set; }
        public string Name { get; set; }
        public int Id { get; set; }
        public object Tag { get; set; }
        public string Caption { get { return caption; } set { caption = value ?? ""; UpdateViews(); } }
        public string Hint { get { return hint; } set { hint = value; UpdateViews(); } }
        public bool Enabled { get { return enabled; } set { enabled = value; UpdateViews(); } }
        public BarItemVisibility Visibility { get { return visibility; } set { visibility = value; UpdateViews(); } }
        public BarItemPaintStyle PaintStyle { get { return paintStyle; } set { paintStyle = value; UpdateViews(); } }
        public BarItemLinkAlignment Alignment { get { return alignment; } set { alignment = value; UpdateViews(); } }
        public BarItemImageOptions ImageOptions { get; }
        public BarItemAppearance ItemAppearance { get; } = new BarItemAppearance();
        public Image Glyph { get { return ImageOptions.Image; } set { ImageOptions.Image = value; } }
        public SuperToolTip SuperTip { get; set; }
        public BarShortcut ItemShortcut { get { return shortcut; } set { shortcut = value; UpdateViews(); } }
        public string ShortcutKeyDisplayString { get { return shortcutText; } set { shortcutText = value; UpdateViews(); } }
        public BarItemImageToTextAlignment ImageToTextAlignment { get; set; }
        public bool AllowRightClickInMenu { get; set; } = true;
        public bool CloseRadialMenuOnItemClick { get; set; }
        public Ribbon.RibbonItemStyles RibbonStyle { get; set; }
        public int Width { get; set; }

        public virtual void Refresh() { UpdateViews(); }

        internal bool Initializing => Manager != null && Manager.Initializing;

        // Links shown in this item's drop-down (sub-menus, popup-backed buttons); null when it has none.
        internal virtual BarItemLinkCollection ChildLinks => null;

        internal virtual void OnClick(BarItemLink link)
        {
            var e = new ItemClickEventArgs(this, link);
            ItemClick?.Invoke(this, e);
            Manager?.RaiseItemClick(e);
        }

        internal void OnDoubleClick(BarItemLink link) { ItemDoubleClick?.Invoke(this, new ItemClickEventArgs(this, link)); }

        internal virtual ToolStripItem NewView(ViewPlace place)
        {
            if (ChildLinks != null)
            {
                if (place <= ViewPlace.MainMenu) return new ToolStripMenuItem();
                return ShowsOwnClick ? (ToolStripItem)new ToolStripSplitButton() : new ToolStripDropDownButton();
            }
            return place == ViewPlace.Menu ? (ToolStripItem)new ToolStripMenuItem() : new ToolStripButton();
        }

        // A split button raises ItemClick from its button part; a plain drop-down only opens.
        internal virtual bool ShowsOwnClick => false;

        internal ToolStripItem CreateView(BarItemLink link, ViewPlace place)
        {
            var view = NewView(place);
            view.Tag = link;
            if (view is ToolStripSplitButton split) split.ButtonClick += (s, e) => OnClick(link);
            else if (ChildLinks == null) view.Click += (s, e) => OnClick(link);
            view.DoubleClickEnabled = true;
            view.DoubleClick += (s, e) => OnDoubleClick(link);
            if (ChildLinks != null && view is ToolStripDropDownItem drop) BarLinks.Fill(drop.DropDownItems, ChildLinks, ViewPlace.Menu);
            views.Add(view);
            UpdateView(view, place);
            return view;
        }

        internal void UpdateViews()
        {
            foreach (var v in views.ToArray())
                UpdateView(v, v.Owner is ToolStripDropDown ? ViewPlace.Menu : v.Owner is MenuStrip ? ViewPlace.MainMenu : v.Owner is StatusStrip ? ViewPlace.Status : ViewPlace.Tool);
        }

        internal virtual void UpdateView(ToolStripItem view, ViewPlace place)
        {
            var link = view.Tag as BarItemLink;
            view.Text = caption;
            view.Image = Glyph;
            view.Enabled = enabled;
            view.Available = (visibility == BarItemVisibility.Always || visibility == BarItemVisibility.OnlyInRuntime) && (link == null || link.Visible);
            view.Alignment = alignment == BarItemLinkAlignment.Right || alignment == BarItemLinkAlignment.Far ? ToolStripItemAlignment.Right : ToolStripItemAlignment.Left;
            // Only Hint becomes a tooltip here; a SuperTip is stored but never shown, unlike
            // DevExpress, which shows it when the pointer rests on the item.
            view.ToolTipText = string.IsNullOrEmpty(hint) ? null : hint;
            // Only the Normal appearance is applied; Hovered and Pressed are never read here,
            // while DevExpress uses them to paint the item under the pointer and while it is
            // pressed.
            var look = ItemAppearance.Normal;
            if (look.Options.UseFont) view.Font = look.Font;
            if (look.Options.UseForeColor) view.ForeColor = look.ForeColor;
            // Menus show glyph and caption; bars show the caption only for Caption and CaptionGlyph.
            if (Glyph == null || paintStyle == BarItemPaintStyle.Caption) view.DisplayStyle = ToolStripItemDisplayStyle.Text;
            else if (paintStyle == BarItemPaintStyle.CaptionGlyph || place <= ViewPlace.MainMenu) view.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText;
            else view.DisplayStyle = ToolStripItemDisplayStyle.Image;
            if (view is ToolStripMenuItem mi)
            {
                mi.ShortcutKeyDisplayString = shortcutText;
                if (shortcut != null && ToolStripManager.IsValidShortcut(shortcut.Key)) mi.ShortcutKeys = shortcut.Key;
            }
            view.Owner?.PerformLayout();
        }
    }

    // Builds the WinForms views of a list of links, with separators where a group begins.
    internal static class BarLinks
    {
        internal static void Fill(ToolStripItemCollection target, BarItemLinkCollection links, ViewPlace place)
        {
            Release(target);
            target.Clear();
            foreach (var link in links.List)
            {
                if (link.BeginGroup && target.Count > 0) target.Add(new ToolStripSeparator());
                target.Add(link.Item.CreateView(link, place));
            }
        }

        // Forgets the views held in these items, so that their bar items no longer update them.
        internal static void Release(ToolStripItemCollection items)
        {
            foreach (ToolStripItem v in items)
            {
                (v.Tag as BarItemLink)?.Item.views.Remove(v);
                if (v is ToolStripDropDownItem dd) Release(dd.DropDownItems);
            }
        }

        internal static void Refill(BarItem container)
        {
            foreach (var v in container.views.OfType<ToolStripDropDownItem>().ToArray())
                Fill(v.DropDownItems, container.ChildLinks, ViewPlace.Menu);
        }
    }

    public partial class BarBaseButtonItem : BarItem
    {
        public BarBaseButtonItem() { }
        public BarBaseButtonItem(BarManager manager, string caption) : base(manager, caption) { }
        public BarButtonStyle ButtonStyle { get; set; }
    }

    public partial class BarButtonItem : BarBaseButtonItem
    {
        public BarButtonItem() { }
        public BarButtonItem(BarManager manager, string caption) : base(manager, caption) { }
        public PopupControl DropDownControl { get; set; }
        internal override BarItemLinkCollection ChildLinks =>
            ButtonStyle != BarButtonStyle.Default ? (DropDownControl as PopupMenu)?.ItemLinks : null;
        internal override bool ShowsOwnClick => true;
    }

    public partial class BarCheckItem : BarBaseButtonItem
    {
        bool isChecked;
        public BarCheckItem() { }
        public BarCheckItem(BarManager manager, string caption) : base(manager, caption) { }
        public BarCheckItem(BarManager manager, bool check) : base(manager, "") { isChecked = check; }

        public event ItemClickEventHandler CheckedChanged;
        public CheckBoxVisibility CheckBoxVisibility { get; set; }
        public bool Checked
        {
            get { return isChecked; }
            set
            {
                if (isChecked == value) return;
                isChecked = value;
                UpdateViews();
                if (!Initializing) CheckedChanged?.Invoke(this, new ItemClickEventArgs(this, null));
            }
        }
        public bool BindableChecked { get { return Checked; } set { Checked = value; } }

        internal override void OnClick(BarItemLink link)
        {
            Checked = !Checked;
            base.OnClick(link);
        }

        internal override void UpdateView(ToolStripItem view, ViewPlace place)
        {
            base.UpdateView(view, place);
            if (view is ToolStripMenuItem mi) mi.Checked = isChecked;
            else if (view is ToolStripButton b) b.Checked = isChecked;
        }
    }

    public class BarToggleSwitchItem : BarCheckItem { }

    // Lists the MDI child windows of the manager's form; a click activates one.
    public class BarMdiChildrenListItem : BarItem
    {
        internal override ToolStripItem NewView(ViewPlace place)
        {
            var v = place <= ViewPlace.MainMenu ? (ToolStripDropDownItem)new ToolStripMenuItem() : new ToolStripDropDownButton();
            v.DropDownItems.Add(new ToolStripSeparator());
            v.DropDownOpening += (s, e) =>
            {
                v.DropDownItems.Clear();
                foreach (var child in (Manager?.Form as Form)?.MdiChildren ?? new Form[0])
                    v.DropDownItems.Add(new ToolStripMenuItem(child.Text, null, (o, a) => child.Activate()) { Checked = child == child.MdiParent.ActiveMdiChild });
            };
            return v;
        }
    }

    public partial class BarLinkContainerItem : BarItem
    {
        public BarLinkContainerItem() { ItemLinks = new BarItemLinkCollection(() => BarLinks.Refill(this)); LinksPersistInfo = new LinksInfo(ItemLinks); }
        public BarLinkContainerItem(BarManager manager, string caption) : this() { Caption = caption; manager?.Items.Add(this); }
        public BarItemLinkCollection ItemLinks { get; }
        public LinksInfo LinksPersistInfo { get; }
        public MenuDrawMode MenuDrawMode { get; set; }
        public void ClearLinks() { ItemLinks.Clear(); }
        internal override BarItemLinkCollection ChildLinks => ItemLinks;
    }

    public partial class BarSubItem : BarLinkContainerItem
    {
        public BarSubItem() { }
        public BarSubItem(BarManager manager, string caption) : base(manager, caption) { }
    }

    public partial class BarButtonGroup : BarItem
    {
        public BarButtonGroup() { ItemLinks = new BarItemLinkCollection(() => BarLinks.Refill(this)); LinksPersistInfo = new LinksInfo(ItemLinks); }
        public BarItemLinkCollection ItemLinks { get; }
        public LinksInfo LinksPersistInfo { get; }
        internal override BarItemLinkCollection ChildLinks => ItemLinks;
    }

    public partial class BarStaticItem : BarItem
    {
        StringAlignment textAlignment;
        BarStaticItemSize autoSize = BarStaticItemSize.Content;
        public BarStaticItem() { }
        public StringAlignment TextAlignment { get { return textAlignment; } set { textAlignment = value; UpdateViews(); } }
        public BarStaticItemSize AutoSize { get { return autoSize; } set { autoSize = value; UpdateViews(); } }
        public Size Size { get; set; }
        public object Border { get; set; }
        public AppearanceObject Appearance { get { return ItemAppearance.Normal; } }

        internal override ToolStripItem NewView(ViewPlace place) =>
            place == ViewPlace.Status ? new ToolStripStatusLabel() : place == ViewPlace.Menu ? (ToolStripItem)new ToolStripMenuItem() : new ToolStripLabel();

        internal override void UpdateView(ToolStripItem view, ViewPlace place)
        {
            base.UpdateView(view, place);
            view.TextAlign = textAlignment == StringAlignment.Near ? ContentAlignment.MiddleLeft
                : textAlignment == StringAlignment.Far ? ContentAlignment.MiddleRight : ContentAlignment.MiddleCenter;
            if (view is ToolStripStatusLabel sl) sl.Spring = autoSize == BarStaticItemSize.Spring;
            if (autoSize == BarStaticItemSize.None && Width > 0) { view.AutoSize = false; view.Width = Width; }
        }
    }

    // An editor in a bar: the caption, then the editor that Edit makes, bound to EditValue.
    public partial class BarEditItem : BarItem
    {
        object editValue;
        bool fromEditor;
        public BarEditItem() { }
        public BarEditItem(BarManager manager, RepositoryItem edit) { Edit = edit; manager?.Items.Add(this); }
        public event EventHandler EditValueChanged;
        public RepositoryItem Edit { get; set; }
        public int EditWidth { get; set; } = 100;
        public int EditHeight { get; set; }
        public object EditValue
        {
            get { return editValue; }
            set
            {
                if (Equals(editValue, value)) return;
                editValue = value;
                UpdateViews();
                if (!Initializing) EditValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        internal override ToolStripItem NewView(ViewPlace place)
        {
            var panel = new FlowLayoutPanel { AutoSize = true, WrapContents = false, Margin = Padding.Empty };
            var label = new Label { AutoSize = true, Margin = new Padding(3, 6, 3, 0) };
            BaseEdit editor = Edit?.CreateEditor() ?? new TextEdit();
            editor.EditValue = editValue;
            editor.EditValueChanged += (s, e) =>
            {
                fromEditor = true;
                try { EditValue = editor.EditValue; } finally { fromEditor = false; }
            };
            panel.Controls.Add(label);
            panel.Controls.Add(editor);
            return new ToolStripControlHost(panel);
        }

        internal override void UpdateView(ToolStripItem view, ViewPlace place)
        {
            view.Enabled = Enabled;
            view.Available = Visibility != BarItemVisibility.Never && ((view.Tag as BarItemLink)?.Visible ?? true);
            var panel = ((ToolStripControlHost)view).Control;
            panel.Controls[0].Text = Caption;
            panel.Controls[0].Visible = Caption.Length > 0 && PaintStyle != BarItemPaintStyle.Standard;
            var editor = (BaseEdit)panel.Controls[1];
            editor.Width = Width > 0 ? Width : EditWidth;
            if (EditHeight > 0) editor.Height = EditHeight;
            if (!fromEditor) editor.EditValue = editValue;
        }
    }

    public class BarOptions
    {
        /// <summary>
        /// Of these options only MultiLine is read in this stub; DrawDragBorder, UseWholeRow and
        /// AllowQuickCustomization change nothing, while in DevExpress they draw the drag grip,
        /// stretch the bar over its whole row and show the quick-customization button.
        /// </summary>
        public bool AllowQuickCustomization { get; set; } = true;
        public bool DrawDragBorder { get; set; } = true;
        public bool MultiLine { get; set; }
        public bool UseWholeRow { get; set; }
    }

    public partial class Bar
    {
        ToolStrip strip;
        bool visible = true;

        public Bar() { ItemLinks = new BarItemLinkCollection(Rebuild); LinksPersistInfo = new LinksInfo(ItemLinks); }
        public Bar(BarManager manager) : this() { manager?.Bars.Add(this); }
        public Bar(BarManager manager, string name) : this(manager) { BarName = name; Text = name; }

        public BarManager Manager { get; internal set; }
        public string BarName { get; set; }
        public string Text { get { return text; } set { text = value; if (strip != null) strip.Text = value; } }
        string text;
        public int DockRow { get; set; }
        public int DockCol { get; set; }
        public BarDockStyle DockStyle { get; set; } = BarDockStyle.Top;
        public BarCanDockStyle CanDockStyle { get; set; } = BarCanDockStyle.All;
        public Point FloatLocation { get; set; }
        public int Offset { get; set; }
        public BarOptions OptionsBar { get; } = new BarOptions();
        public BarItemLinkCollection ItemLinks { get; }
        public LinksInfo LinksPersistInfo { get; }
        public bool Visible { get { return visible; } set { visible = value; if (strip != null) strip.Visible = value; (strip?.Parent as BarDockControl)?.Fit(); } }
        internal bool IsMainMenu => Manager != null && Manager.MainMenu == this;
        internal bool IsStatusBar => Manager != null && Manager.StatusBar == this;


        ViewPlace Place => IsMainMenu ? ViewPlace.MainMenu : IsStatusBar ? ViewPlace.Status : ViewPlace.Tool;

        // Creates this bar's strip (once), ready to be placed on the form.
        internal ToolStrip GetStrip()
        {
            if (strip != null) return strip;
            // Tool strips always get a hidden grip here, whatever OptionsBar.DrawDragBorder says,
            // so a user cannot drag a bar to another place as a DevExpress bar allows.
            strip = IsMainMenu ? new MenuStrip() : IsStatusBar ? new StatusStrip() : new ToolStrip { GripStyle = ToolStripGripStyle.Hidden };
            strip.Text = Text;
            strip.Name = BarName;
            strip.Visible = visible;
            strip.Tag = this;
            if (OptionsBar.MultiLine) strip.LayoutStyle = ToolStripLayoutStyle.Flow;
            if (DockStyle == BarDockStyle.Left || DockStyle == BarDockStyle.Right) strip.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow;
            Rebuild();
            return strip;
        }

        void Rebuild() { if (strip != null) BarLinks.Fill(strip.Items, ItemLinks, Place); }
    }

    // A docking area at one edge of the form; it holds the strips of the bars docked there.
    public class BarDockControl : Control
    {
        public BarDockControl() { TabStop = false; }
        public BarManager Manager { get; set; }

        internal void Place(ToolStrip strip)
        {
            bool vertical = Dock == DockStyle.Left || Dock == DockStyle.Right;
            strip.Dock = vertical ? DockStyle.Left : DockStyle.Top;
            Controls.Add(strip);
            strip.SizeChanged += (s, e) => Fit();
            Fit();
        }

        // The dock control takes the size of the strips of its visible bars.
        internal void Fit()
        {
            var shown = Controls.OfType<ToolStrip>().Where(c => (c.Tag as Bar)?.Visible ?? true);
            if (Dock == DockStyle.Left || Dock == DockStyle.Right) Width = shown.Sum(c => c.Width);
            else Height = shown.Sum(c => c.Height);
        }
    }

    public class BarManagerCollection<T> : IEnumerable
    {
        internal readonly List<T> list = new List<T>();
        readonly Action<T> added;
        internal BarManagerCollection(Action<T> added) { this.added = added; }
        public int Count => list.Count;
        public T this[int index] => list[index];
        public void Add(T value) { if (list.Contains(value)) return; list.Add(value); added?.Invoke(value); }
        public void AddRange(T[] values) { foreach (var v in values) Add(v); }
        public void Remove(T value) { list.Remove(value); }
        public bool Contains(T value) => list.Contains(value);
        public IEnumerator GetEnumerator() => list.GetEnumerator();
    }

    public class BarItems : BarManagerCollection<BarItem>
    {
        internal BarItems(Action<BarItem> added) : base(added) { }
        public BarItem this[string name] => list.FirstOrDefault(i => i.Name == name);
    }

    public class Bars : BarManagerCollection<Bar>
    {
        internal Bars(Action<Bar> added) : base(added) { }
        public Bar this[string name] => list.FirstOrDefault(b => b.BarName == name);
    }

    public partial class BarManager : Component, ISupportInitialize
    {
        int initCount;
        bool built;
        Control form;

        public BarManager() : this(null) { }
        public BarManager(IContainer container)
        {
            container?.Add(this);
            Items = new BarItems(i => i.Manager = this);
            Bars = new Bars(b => { b.Manager = this; if (built) Place(b); });
            DockControls = new BarManagerCollection<BarDockControl>(d => d.Manager = this);
            RepositoryItems = new BarManagerCollection<RepositoryItem>(null);
        }

        public event ItemClickEventHandler ItemClick;
        internal void RaiseItemClick(ItemClickEventArgs e) { ItemClick?.Invoke(this, e); }

        public Control Form { get { return form; } set { form = value; if (form is Form f) f.FormClosed += (s, e) => { if (AutoSaveInRegistry && !string.IsNullOrEmpty(RegistryPath)) SaveLayoutToRegistry(RegistryPath); }; if (initCount == 0) Build(); } }
        // When set, the layout is saved under RegistryPath as the form closes.
        public bool AutoSaveInRegistry { get; set; }
        public string RegistryPath { get; set; }
        public BarItems Items { get; }
        public Bars Bars { get; }
        public BarManagerCollection<BarDockControl> DockControls { get; }
        public BarManagerCollection<RepositoryItem> RepositoryItems { get; }
        public Bar MainMenu { get; set; }
        public Bar StatusBar { get; set; }
        public int MaxItemId { get; set; }
        /// <summary>
        /// AllowCustomization and AllowQuickCustomization are stored only; this stub opens no
        /// customization window or menu, which DevExpress offers when they are true.
        /// </summary>
        public bool AllowCustomization { get; set; } = true;
        public bool AllowQuickCustomization { get; set; } = true;

        internal bool Initializing => initCount > 0;
        public void BeginInit() { initCount++; }
        public void EndInit() { if (--initCount <= 0) { initCount = 0; Build(); } }

        // Each bar's strip goes into the dock control at its edge (or straight onto the form when
        // there is none), the main menu first, then by row and column.
        void Build()
        {
            if (form == null) return;
            built = true;
            var order = Bars.list.OrderBy(b => b.IsMainMenu ? -1 : b.DockRow).ThenBy(b => b.DockCol).Reverse();
            foreach (var bar in order) Place(bar);
        }

        void Place(Bar bar)
        {
            if (form == null) return;
            var strip = bar.GetStrip();
            if (strip.Parent != null) return;
            // A bar whose DockStyle is None or Standalone is docked at the top here, and
            // FloatLocation is ignored; DevExpress floats a None bar at FloatLocation and shows a
            // Standalone bar in its own dock control.
            var edge = bar.DockStyle == BarDockStyle.Bottom ? DockStyle.Bottom : bar.DockStyle == BarDockStyle.Left ? DockStyle.Left
                : bar.DockStyle == BarDockStyle.Right ? DockStyle.Right : DockStyle.Top;
            var dock = DockControls.list.FirstOrDefault(d => d.Dock == edge);
            if (dock != null) { dock.Place(strip); return; }
            strip.Dock = edge;
            form.Controls.Add(strip);
        }

        ToolTipController toolTips;
        public ToolTipController GetToolTipController() { return toolTips ?? (toolTips = new ToolTipController()); }

        // The layout a user can change here is which bars show; it is kept under the current user's key.
        public void SaveLayoutToRegistry(string path)
        {
            // Only each bar's visibility is written, as 1 or 0 under its BarName; DevExpress also
            // saves bar positions, docking and item links, which this stub neither writes nor
            // restores.
            using (var key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(UserKey(path)))
                foreach (var bar in Bars.list) key.SetValue(bar.BarName ?? "", bar.Visible ? 1 : 0);
        }

        public void RestoreLayoutFromRegistry(string path)
        {
            using (var key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(UserKey(path)))
                if (key != null) foreach (var bar in Bars.list) bar.Visible = Convert.ToInt32(key.GetValue(bar.BarName ?? "", bar.Visible ? 1 : 0)) != 0;
        }

        static string UserKey(string path)
        {
            const string root = "HKEY_CURRENT_USER\\";
            return path.StartsWith(root, StringComparison.OrdinalIgnoreCase) ? path.Substring(root.Length) : path;
        }
    }

    // A drop-down opened by a bar button or by code.
    public partial class PopupControl : Component
    {
        public BarManager Manager { get; set; }
        public string Name { get; set; }
    }

    public partial class PopupMenu : PopupControl, ISupportInitialize
    {
        ContextMenuStrip menu;
        public PopupMenu() { ItemLinks = new BarItemLinkCollection(null); LinksPersistInfo = new LinksInfo(ItemLinks); }
        public PopupMenu(IContainer container) : this() { container?.Add(this); }
        public PopupMenu(BarManager manager) : this() { Manager = manager; }
        public BarItemLinkCollection ItemLinks { get; }
        public LinksInfo LinksPersistInfo { get; }
        public MenuDrawMode MenuDrawMode { get; set; }
        public void BeginInit() { }
        public void EndInit() { }

        public void ShowPopup(Point screenPoint)
        {
            HidePopup();
            menu = new ContextMenuStrip();
            BarLinks.Fill(menu.Items, ItemLinks, ViewPlace.Menu);
            menu.Closed += (s, e) => BarLinks.Release(((ContextMenuStrip)s).Items);
            menu.Show(screenPoint);
        }
        void HidePopup() { menu?.Close(); }
    }
}
