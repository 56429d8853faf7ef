// Stand-in for DevExpress (not served here): super tool tips and the tool tip controller, shown through a WinForms ToolTip.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.Utils
{
    public enum ToolTipIconType { None, Application, Asterisk, Error, Exclamation, Hand, Information, Question, Warning, WindLogo }

    public class ToolTipItemImageOptions { public Image Image { get; set; } public Size ImageSize { get; set; } }

    public abstract class BaseToolTipItem
    {
        public virtual string GetText() { return ""; }
    }

    public class ToolTipItem : BaseToolTipItem
    {
        public string Text { get; set; } = "";
        public int LeftIndent { get; set; }
        public Image Image { get; set; }
        public string HotKey { get; set; }
        public Image Icon { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public ToolTipItemImageOptions ImageOptions { get; } = new ToolTipItemImageOptions();
        public override string GetText() { return Text ?? ""; }
    }

    public class ToolTipTitleItem : ToolTipItem { }

    public class ToolTipSeparatorItem : BaseToolTipItem { }

    public class ToolTipItemCollection : List<BaseToolTipItem>
    {
        public ToolTipItem Add(string text) { var i = new ToolTipItem { Text = text }; Add(i); return i; }
    }

    public class SuperToolTipSetupArgs
    {
        public ToolTipTitleItem Title { get; } = new ToolTipTitleItem();
        public ToolTipItem Contents { get; } = new ToolTipItem();
        public ToolTipTitleItem Footer { get; } = new ToolTipTitleItem();
        public bool ShowFooterSeparator { get; set; }
    }

    // A tool tip of several items; its text is the items' text, one a line.
    public partial class SuperToolTip
    {
        public ToolTipItemCollection Items { get; } = new ToolTipItemCollection();
        public int MaxWidth { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();

        public void Setup(SuperToolTipSetupArgs args)
        {
            Items.Clear();
            if (!string.IsNullOrEmpty(args.Title.Text)) Items.Add(args.Title);
            if (!string.IsNullOrEmpty(args.Contents.Text) || args.Contents.Image != null) Items.Add(args.Contents);
            if (!string.IsNullOrEmpty(args.Footer.Text))
            {
                if (args.ShowFooterSeparator) Items.Add(new ToolTipSeparatorItem());
                Items.Add(args.Footer);
            }
        }

        public bool IsEmpty { get { return Items.Count == 0; } }

        public string GetText()
        {
            return string.Join(Environment.NewLine, Items.Select(i => i is ToolTipSeparatorItem ? "" : i.GetText()));
        }

        public override string ToString() { return GetText(); }
    }

    public class ToolTipControlInfo
    {
        public ToolTipControlInfo() { }
        public ToolTipControlInfo(object obj, string text) { Object = obj; Text = text; }
        public ToolTipControlInfo(object obj, string text, string title) : this(obj, text) { Title = title; }
        public object Object { get; set; }
        public string Text { get; set; }
        public string Title { get; set; }
        public SuperToolTip SuperTip { get; set; }
    }

    public class ToolTipControllerGetActiveObjectInfoEventArgs : EventArgs
    {
        public ToolTipControllerGetActiveObjectInfoEventArgs(Control control, object selectedObject, ToolTipControlInfo info, Point controlMousePosition)
        { SelectedControl = control; SelectedObject = selectedObject; Info = info; ControlMousePosition = controlMousePosition; }
        public Control SelectedControl { get; }
        public object SelectedObject { get; set; }
        public ToolTipControlInfo Info { get; set; }
        public Point ControlMousePosition { get; }
    }

    public delegate void ToolTipControllerGetActiveObjectInfoEventHandler(object sender, ToolTipControllerGetActiveObjectInfoEventArgs e);

    // Shows the tips of the controls it is given through one WinForms ToolTip.
    public partial class ToolTipController : Component
    {
        static ToolTipController defaultController;
        readonly ToolTip tip = new ToolTip();

        public ToolTipController() { }
        public ToolTipController(IContainer container) : this() { container?.Add(this); }

        public static ToolTipController DefaultController { get { return defaultController ?? (defaultController = new ToolTipController()); } }

        public event ToolTipControllerGetActiveObjectInfoEventHandler GetActiveObjectInfo;

        public bool Active { get { return tip.Active; } set { tip.Active = value; } }
        public int AutoPopDelay { get { return tip.AutoPopDelay; } set { tip.AutoPopDelay = value; } }
        public int InitialDelay { get { return tip.InitialDelay; } set { tip.InitialDelay = value; } }
        public int ReshowDelay { get { return tip.ReshowDelay; } set { tip.ReshowDelay = value; } }
        public bool Rounded { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();

        public void SetToolTip(Control control, string text)
        {
            if (control == null) return;
            tip.SetToolTip(control, text);
            foreach (Control child in control.Controls) if (!(child is DevExpress.XtraEditors.BaseControl)) tip.SetToolTip(child, text);
        }

        public void SetSuperTip(Control control, SuperToolTip superTip) { SetToolTip(control, superTip?.GetText()); }
        public void SetTitle(Control control, string title) { tip.ToolTipTitle = title ?? ""; }
        public string GetToolTip(Control control) { return tip.GetToolTip(control); }

        public void ShowHint(string text) { ShowHint(text, Control.MousePosition); }
        public void ShowHint(string text, Point location)
        {
            var owner = Form.ActiveForm;
            if (owner == null || string.IsNullOrEmpty(text)) return;
            tip.Show(text, owner, owner.PointToClient(location), AutoPopDelay);
        }
        public void ShowHint(ToolTipControlInfo info) { if (info != null) ShowHint(info.SuperTip != null ? info.SuperTip.GetText() : info.Text); }
        public void ShowHint(string text, string title) { ShowHint(string.IsNullOrEmpty(title) ? text : title + Environment.NewLine + text); }

        // Asks the handlers what the control under the mouse shows; used by the controls that have no fixed tip.

        protected override void Dispose(bool disposing) { if (disposing) tip.Dispose(); base.Dispose(disposing); }
    }

    public class DefaultToolTipController : Component
    {
        public DefaultToolTipController() { }
        public DefaultToolTipController(IContainer container) : this() { container?.Add(this); }
        public ToolTipController DefaultController { get { return ToolTipController.DefaultController; } }
        public void SetToolTip(Control control, string text) { DefaultController.SetToolTip(control, text); }
        public void SetSuperTip(Control control, SuperToolTip superTip) { DefaultController.SetSuperTip(control, superTip); }
        public void SetTitle(Control control, string title) { DefaultController.SetTitle(control, title); }
    }
}
