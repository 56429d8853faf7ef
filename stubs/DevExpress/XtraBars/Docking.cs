// Stand-in for DevExpress (not served here): dock panels docked at the form's edges; a tabbed
// panel shows its child panels as tabs. Written from the callers in App.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraBars.Docking
{
    public enum DockingStyle { Float, Top, Bottom, Left, Right, Fill }

    public class ControlContainer : Panel { }

    public class DockPanel : Panel
    {
        TabControl tabs;
        DockingStyle dock;

        public DockPanel() { }
        public new DockingStyle Dock
        {
            get { return dock; }
            set
            {
                dock = value;
                // Float leaves the panel undocked inside its parent in this stub, whereas
                // DevExpress shows a floating panel in a separate float window.
                base.Dock = value == DockingStyle.Top ? DockStyle.Top : value == DockingStyle.Bottom ? DockStyle.Bottom
                    : value == DockingStyle.Left ? DockStyle.Left : value == DockingStyle.Right ? DockStyle.Right
                    : value == DockingStyle.Fill ? DockStyle.Fill : DockStyle.None;
            }
        }
        public Guid ID { get; set; }
        public Size OriginalSize { get; set; }
        public DockPanel ActiveChild { get; set; }
        public bool Tabbed
        {
            get { return tabs != null; }
            set
            {
                if (!value || tabs != null) return;
                tabs = new TabControl { Dock = DockStyle.Fill };
                foreach (var child in Controls.OfType<DockPanel>().ToArray()) AddTab(child);
                Controls.Add(tabs);
            }
        }

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            if (tabs != null && e.Control is DockPanel child) AddTab(child);
        }

        void AddTab(DockPanel child)
        {
            var page = new TabPage(child.Text);
            child.Dock = DockingStyle.Fill;
            page.Controls.Add(child);
            tabs.TabPages.Add(page);
            if (child == ActiveChild) tabs.SelectedTab = page;
        }
    }

    public class DockPanelCollection : IEnumerable
    {
        readonly List<DockPanel> list = new List<DockPanel>();
        readonly DockManager manager;
        internal DockPanelCollection(DockManager manager) { this.manager = manager; }
        public int Count => list.Count;
        public DockPanel this[int index] => list[index];
        public void Add(DockPanel panel) { list.Add(panel); manager.Place(); }
        public void AddRange(DockPanel[] panels) { list.AddRange(panels); manager.Place(); }
        public IEnumerator GetEnumerator() => list.GetEnumerator();
    }

    // Puts its root panels on the form.
    public class DockManager : Component, ISupportInitialize
    {
        int initCount;
        Control form;
        public DockManager() { RootPanels = new DockPanelCollection(this); }
        public DockManager(IContainer container) : this() { container?.Add(this); }
        public Control Form { get { return form; } set { form = value; Place(); } }
        public DockPanelCollection RootPanels { get; }
        public List<string> TopZIndexControls { get; } = new List<string>();
        public object MenuManager { get; set; }
        public object ImageStream { get; set; }
        public void BeginInit() { initCount++; }
        public void EndInit() { if (--initCount <= 0) { initCount = 0; Place(); } }

        internal void Place()
        {
            if (form == null || initCount > 0) return;
            foreach (DockPanel p in RootPanels) if (p.Parent == null) { form.Controls.Add(p); p.BringToFront(); }
        }
    }
}

namespace DevExpress.XtraBars.Docking2010.Views.NoDocuments
{
    public class NoDocumentsView : Component { }
}
