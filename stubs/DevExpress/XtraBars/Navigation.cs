// Stand-in for DevExpress (not served here): the accordion menu (elements stacked top-down, groups
// open and close, an item may show a content panel below it) and the navigation pane (a page chosen
// from a strip of page buttons). Written from the callers in App.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraBars.Navigation
{
    public enum ElementStyle { Default, Group, Item }

    public class AccordionElementCollection : IEnumerable
    {
        internal readonly List<AccordionControlElement> list = new List<AccordionControlElement>();
        readonly Action changed;
        internal AccordionElementCollection(Action changed) { this.changed = changed; }
        public int Count => list.Count;
        public AccordionControlElement this[int index] => list[index];
        public void Add(AccordionControlElement element) { list.Add(element); changed(); }
        public void AddRange(AccordionControlElement[] elements) { list.AddRange(elements); changed(); }
        public IEnumerator GetEnumerator() => list.GetEnumerator();
    }

    public class AccordionControlElement : Component
    {
        bool expanded;
        public AccordionControlElement() { Elements = new AccordionElementCollection(() => Control?.Relayout()); }
        public AccordionControlElement(ElementStyle style) : this() { Style = style; }
        internal AccordionControl Control { get; set; }
        public event EventHandler Click;
        public AccordionElementCollection Elements { get; }
        public string Name { get; set; }
        public string Text { get; set; }
        public ElementStyle Style { get; set; }
        public object Tag { get; set; }
        /// <summary>
        /// Setting Visible or Text on an element takes effect here only at the next relayout,
        /// triggered for example by Expanded or by adding elements; DevExpress updates the
        /// accordion at once.
        /// </summary>
        public bool Visible { get; set; } = true;
        public AccordionContentContainer ContentContainer { get; set; }
        public bool Expanded { get { return expanded; } set { expanded = value; Control?.Relayout(); } }
        internal void OnClick() { Click?.Invoke(this, EventArgs.Empty); }
    }

    public class AccordionContentContainer : Panel { }

    public class AccordionControl : Panel, ISupportInitialize
    {
        readonly List<Label> headers = new List<Label>();
        bool initializing;
        public AccordionControl() { Elements = new AccordionElementCollection(Relayout); AutoScroll = true; }
        public AccordionElementCollection Elements { get; }
        public void BeginInit() { initializing = true; }
        public void EndInit() { initializing = false; Relayout(); }

        // Places a header for each visible element, and the content panel of each open item, top-down.
        internal void Relayout()
        {
            if (initializing) return;
            foreach (var h in headers) { Controls.Remove(h); h.Dispose(); }
            headers.Clear();
            foreach (var c in Controls.OfType<AccordionContentContainer>()) c.Visible = false;
            int y = 0;
            foreach (var e in Elements.list) Place(e, 0, ref y);
        }

        void Place(AccordionControlElement e, int depth, ref int y)
        {
            if (!e.Visible) return;
            e.Control = this;
            bool group = e.Style != ElementStyle.Item;
            var header = new Label
            {
                Text = e.Text, AutoSize = false, Location = new Point(depth * 16, y), Width = ClientSize.Width - depth * 16, Height = 24,
                TextAlign = ContentAlignment.MiddleLeft, Font = group ? new Font(Font, FontStyle.Bold) : Font, Cursor = Cursors.Hand,
                Anchor = AnchorStyles.Left | AnchorStyles.Right | AnchorStyles.Top,
            };
            header.Click += (s, a) => { if (group || e.ContentContainer != null) e.Expanded = !e.Expanded; e.OnClick(); };
            headers.Add(header);
            Controls.Add(header);
            y += header.Height;
            if (!e.Expanded) return;
            var content = e.ContentContainer;
            if (content != null)
            {
                if (content.Parent != this) Controls.Add(content);
                content.SetBounds(depth * 16, y, ClientSize.Width - depth * 16, content.Height);
                content.Visible = true;
                y += content.Height;
            }
            foreach (var child in e.Elements.list) Place(child, depth + 1, ref y);
        }
    }

    public class NavigationPageBase : Panel
    {
        public string Caption { get; set; }
    }

    public class NavigationPage : NavigationPageBase { }

    public class NavigationPageCollection : IEnumerable
    {
        internal readonly List<NavigationPageBase> list = new List<NavigationPageBase>();
        readonly Action changed;
        internal NavigationPageCollection(Action changed) { this.changed = changed; }
        public int Count => list.Count;
        public NavigationPageBase this[int index] => list[index];
        public void Add(NavigationPageBase page) { list.Add(page); changed(); }
        public void AddRange(NavigationPageBase[] pages) { list.AddRange(pages); changed(); }
        public IEnumerator GetEnumerator() => list.GetEnumerator();
    }

    public class NavigationPane : Control, ISupportInitialize
    {
        readonly ToolStrip buttons = new ToolStrip { Dock = DockStyle.Left, LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow, GripStyle = ToolStripGripStyle.Hidden };
        NavigationPageBase selected;
        public NavigationPane() { Pages = new NavigationPageCollection(Rebuild); Controls.Add(buttons); }
        public NavigationPageCollection Pages { get; }
        /// <summary>
        /// In this stub RegularSize is stored but never applied to the pane, whereas DevExpress
        /// uses it as the pane's size in its regular, expanded state.
        /// </summary>
        public Size RegularSize { get; set; }
        public event EventHandler SelectedPageChanged;
        public NavigationPageBase SelectedPage
        {
            get { return selected; }
            set
            {
                selected = value;
                foreach (var p in Pages.list) { p.Dock = DockStyle.Fill; p.Visible = p == value; }
                value?.BringToFront();
                foreach (ToolStripButton b in buttons.Items) b.Checked = b.Tag == value;
                SelectedPageChanged?.Invoke(this, EventArgs.Empty);
            }
        }
        public void BeginInit() { }
        public void EndInit() { Rebuild(); }

        void Rebuild()
        {
            buttons.Items.Clear();
            foreach (var p in Pages.list)
            {
                var page = p;
                if (page.Parent != this) Controls.Add(page);
                buttons.Items.Add(new ToolStripButton(page.Caption ?? page.Name, null, (s, e) => SelectedPage = page) { Tag = page });
            }
            SelectedPage = selected ?? Pages.list.FirstOrDefault();
        }
    }
}
