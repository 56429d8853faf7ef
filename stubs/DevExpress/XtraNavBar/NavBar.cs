// Stand-in for DevExpress (not served here): the navigation bar, drawn as group headers with link labels under them.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.XtraNavBar
{
    public class NavBarImageOptions { public Image LargeImage { get; set; } public Image SmallImage { get; set; } }

    public class NavBarLinkEventArgs : EventArgs
    {
        public NavBarLinkEventArgs(NavBarItemLink link) { Link = link; }
        public NavBarItemLink Link { get; }
    }
    public delegate void NavBarLinkEventHandler(object sender, NavBarLinkEventArgs e);

    public class NavBarItem : Component
    {
        public string Caption { get; set; } = "";
        public string Name { get; set; }
        public bool Visible { get; set; } = true;
        public bool Enabled { get; set; } = true;
        public object Tag { get; set; }
        public NavBarImageOptions ImageOptions { get; } = new NavBarImageOptions();
        public event NavBarLinkEventHandler LinkClicked;
        internal void RaiseLinkClicked(NavBarItemLink link) { LinkClicked?.Invoke(this, new NavBarLinkEventArgs(link)); }
    }

    public class NavBarItemLink
    {
        public NavBarItemLink(NavBarItem item) { Item = item; }
        public NavBarItem Item { get; }
        public NavBarGroup Group { get; internal set; }
        public string Caption { get { return Item.Caption; } }
    }

    public class NavBarItemLinkCollection : List<NavBarItemLink>
    {
        readonly NavBarGroup group;
        public NavBarItemLinkCollection(NavBarGroup group) { this.group = group; }
        public new void Add(NavBarItemLink link) { link.Group = group; base.Add(link); }
        public NavBarItemLink Add(NavBarItem item) { var l = new NavBarItemLink(item); Add(l); return l; }
        public void AddRange(NavBarItemLink[] links) { foreach (var l in links) Add(l); }
    }

    public class NavBarGroup : Component
    {
        public NavBarGroup() { ItemLinks = new NavBarItemLinkCollection(this); }
        public string Caption { get; set; } = "";
        public string Name { get; set; }
        public bool Expanded { get; set; } = true;
        public bool Visible { get; set; } = true;
        public NavBarItemLinkCollection ItemLinks { get; }
    }

    public class NavBarGroupCollection : List<NavBarGroup>
    {
        public void AddRange(NavBarGroup[] groups) { base.AddRange(groups); }
    }

    public class NavBarItemCollection : List<NavBarItem>
    {
        public void AddRange(NavBarItem[] items) { base.AddRange(items); }
    }

    public class OptionsNavPane { public int ExpandedWidth { get; set; } public bool ShowOverflowPanel { get; set; } }

    // Each group is a header button that folds its links; a link raises its item's LinkClicked.
    public class NavBarControl : DevExpress.XtraEditors.BaseControl
    {
        readonly FlowLayoutPanel panel = new FlowLayoutPanel { Dock = DockStyle.Fill, FlowDirection = FlowDirection.TopDown, WrapContents = false, AutoScroll = true };
        public NavBarControl() { Controls.Add(panel); }
        public NavBarGroupCollection Groups { get; } = new NavBarGroupCollection();
        public NavBarItemCollection Items { get; } = new NavBarItemCollection();
        public NavBarGroup ActiveGroup { get; set; }
        public OptionsNavPane OptionsNavPane { get; } = new OptionsNavPane();

        public override void EndInit() { Rebuild(); }
        protected override void OnCreateControl() { base.OnCreateControl(); Rebuild(); }

        /// <summary>
        /// Groups are drawn only in EndInit, when the control is created, or on a header click.
        /// Adding groups or items later shows nothing until Rebuild is called, whereas the
        /// DevExpress control redraws on its own.
        /// </summary>
        public void Rebuild()
        {
            panel.SuspendLayout();
            panel.Controls.Clear();
            int width = Math.Max(ClientSize.Width - SystemInformation.VerticalScrollBarWidth, 50);
            foreach (var g in Groups)
            {
                if (!g.Visible) continue;
                var header = new Button { Text = g.Caption, Width = width, TextAlign = ContentAlignment.MiddleLeft, Font = new Font(Font, FontStyle.Bold) };
                var group = g;
                header.Click += (s, e) => { group.Expanded = !group.Expanded; ActiveGroup = group; Rebuild(); };
                panel.Controls.Add(header);
                if (!g.Expanded) continue;
                foreach (var link in g.ItemLinks)
                {
                    if (!link.Item.Visible) continue;
                    // Only SmallImage is drawn, and OptionsNavPane and ActiveGroup are never read
                    // when drawing. The pane width, the overflow panel and the active group
                    // therefore change nothing on screen, unlike DevExpress.
                    var label = new LinkLabel { Text = link.Item.Caption, Width = width, Enabled = link.Item.Enabled, Image = link.Item.ImageOptions.SmallImage, ImageAlign = ContentAlignment.MiddleLeft, Padding = new Padding(20, 2, 0, 2), AutoSize = false, Height = 22 };
                    var l = link;
                    label.LinkClicked += (s, e) => l.Item.RaiseLinkClicked(l);
                    panel.Controls.Add(label);
                }
            }
            panel.ResumeLayout();
        }
    }
}
