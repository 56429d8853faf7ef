// Stand-in for DevExpress (not served here): the splash/wait form manager and the progress panel.
// ShowForm shows one wait form (modeless, over its parent); CloseForm closes it and does nothing when none shows.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraSplashScreen
{
    public interface IOverlaySplashScreenHandle : IDisposable
    {
        void Close();
    }

    public class SplashScreenManager : Component
    {
        static readonly SplashScreenManager defaultManager = new SplashScreenManager();
        static Form activeForm;

        public static SplashScreenManager Default { get { return defaultManager; } }
        public static bool IsSplashFormVisible { get { return activeForm != null && !activeForm.IsDisposed; } }

        public static void ShowForm(Type formType) { ShowForm(null, formType, true, true, false); }
        public static void ShowForm(Form parentForm, Type formType) { ShowForm(parentForm, formType, true, true, false); }
        public static void ShowForm(Form parentForm, Type formType, bool useFadeIn, bool useFadeOut) { ShowForm(parentForm, formType, useFadeIn, useFadeOut, false); }

        /// <summary>
        /// The form runs on the caller's or the parent's UI thread and the fade flags are ignored,
        /// while DevExpress shows splash forms on a thread of their own, with the fades asked for.
        /// </summary>
        public static void ShowForm(Form parentForm, Type formType, bool useFadeIn, bool useFadeOut, bool throwExceptionIfAlreadyOpened)
        {
            if (parentForm != null && parentForm.InvokeRequired)
            {
                parentForm.Invoke((Action)(() => ShowForm(parentForm, formType, useFadeIn, useFadeOut, throwExceptionIfAlreadyOpened)));
                return;
            }
            if (IsSplashFormVisible)
            {
                if (throwExceptionIfAlreadyOpened) throw new InvalidOperationException("A splash form is already shown.");
                return;
            }
            var form = (Form)Activator.CreateInstance(formType);
            form.ShowInTaskbar = false;
            form.StartPosition = FormStartPosition.Manual;
            var area = parentForm != null && parentForm.Visible ? parentForm.Bounds : Screen.PrimaryScreen.WorkingArea;
            form.Location = new Point(area.Left + (area.Width - form.Width) / 2, area.Top + (area.Height - form.Height) / 2);
            activeForm = form;
            form.FormClosed += (s, e) => { if (activeForm == form) activeForm = null; };
            if (parentForm != null && parentForm.Visible && !parentForm.IsDisposed) form.Show(parentForm); else form.Show();
            form.Refresh();
        }

        public static void CloseForm() { CloseForm(false); }
        public static void CloseForm(bool throwExceptionIfAlreadyClosed) { CloseForm(throwExceptionIfAlreadyClosed, 0, null); }

        /// <summary>
        /// closingDelay is ignored and the form closes at once, while DevExpress waits that many
        /// milliseconds first.
        /// </summary>
        public static void CloseForm(bool throwExceptionIfAlreadyClosed, int closingDelay, Form parentToActivate)
        {
            var form = activeForm;
            if (form == null || form.IsDisposed)
            {
                activeForm = null;
                if (throwExceptionIfAlreadyClosed) throw new InvalidOperationException("No splash form is shown.");
                return;
            }
            activeForm = null;
            if (form.InvokeRequired) form.Invoke((Action)form.Close); else form.Close();
            if (parentToActivate != null && !parentToActivate.IsDisposed) parentToActivate.Activate();
        }

        public void SetWaitFormCaption(string caption) { Send(f => f.SetCaption(caption)); }
        public void SetWaitFormDescription(string description) { Send(f => f.SetDescription(description)); }
        public void SendCommand(Enum cmd, object arg) { Send(f => f.ProcessCommand(cmd, arg)); }

        static void Send(Action<DevExpress.XtraWaitForm.WaitForm> action)
        {
            if (!(activeForm is DevExpress.XtraWaitForm.WaitForm f) || f.IsDisposed) return;
            if (f.InvokeRequired) f.Invoke((Action)(() => action(f))); else { action(f); f.Refresh(); }
        }

        // A busy panel laid over a control until its handle is closed.
        public static IOverlaySplashScreenHandle ShowOverlayForm(Control owner)
        {
            if (owner == null) return new OverlayHandle(null);
            // A fixed-size panel in the middle of the owner stands in for the overlay DevExpress
            // lays over the whole control.
            var panel = new DevExpress.XtraWaitForm.ProgressPanel { Size = new Size(220, 60) };
            panel.Location = new Point(Math.Max(0, (owner.ClientSize.Width - panel.Width) / 2), Math.Max(0, (owner.ClientSize.Height - panel.Height) / 2));
            owner.Controls.Add(panel);
            panel.BringToFront();
            panel.Refresh();
            return new OverlayHandle(panel);
        }

        public static void CloseOverlayForm(IOverlaySplashScreenHandle handle) { handle?.Close(); }

        sealed class OverlayHandle : IOverlaySplashScreenHandle
        {
            Control panel;
            public OverlayHandle(Control panel) { this.panel = panel; }
            public void Close()
            {
                var p = panel;
                panel = null;
                if (p == null || p.IsDisposed) return;
                if (p.InvokeRequired) p.Invoke((Action)p.Dispose); else p.Dispose();
            }
            public void Dispose() { Close(); }
        }
    }
}

namespace DevExpress.XtraWaitForm
{
    // A caption and a description beside a running marquee bar.
    public class ProgressPanel : DevExpress.XtraEditors.BaseControl
    {
        /// <summary>
        /// A marquee progress bar stands in for the animated indicator DevExpress draws.
        /// </summary>
        readonly ProgressBar bar = new ProgressBar { Style = ProgressBarStyle.Marquee, Size = new Size(24, 24) };
        string caption = "Please Wait", description = "Loading ...";

        public ProgressPanel()
        {
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.SupportsTransparentBackColor, true);
            Controls.Add(bar);
            AppearanceCaption.Changed += (s, e) => Invalidate();
            AppearanceDescription.Changed += (s, e) => Invalidate();
        }

        protected override Size DefaultSize { get { return new Size(246, 66); } }
        public AppearanceObject AppearanceCaption { get; } = new AppearanceObject();
        public AppearanceObject AppearanceDescription { get; } = new AppearanceObject();
        public string Caption { get { return caption; } set { caption = value ?? ""; Invalidate(); } }
        public string Description { get { return description; } set { description = value ?? ""; Invalidate(); } }
        public bool ShowCaption { get; set; } = true;
        public bool ShowDescription { get; set; } = true;
        public int ImageHorzOffset { get; set; } = 20;
        public int AnimationToTextDistance { get; set; } = 10;

        protected override void OnLayout(LayoutEventArgs e)
        {
            base.OnLayout(e);
            bar.Location = new Point(ImageHorzOffset, (Height - bar.Height) / 2);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            int x = bar.Right + AnimationToTextDistance;
            var cf = AppearanceCaption.Options.UseFont ? AppearanceCaption.Font : new Font(Font.FontFamily, Font.Size + 3);
            var df = AppearanceDescription.Options.UseFont ? AppearanceDescription.Font : Font;
            int h = (ShowCaption ? cf.Height : 0) + (ShowDescription ? df.Height : 0);
            int y = (Height - h) / 2;
            if (ShowCaption) { TextRenderer.DrawText(e.Graphics, caption, cf, new Point(x, y), AppearanceCaption.Options.UseForeColor ? AppearanceCaption.ForeColor : ForeColor); y += cf.Height; }
            if (ShowDescription) TextRenderer.DrawText(e.Graphics, description, df, new Point(x, y), AppearanceDescription.Options.UseForeColor ? AppearanceDescription.ForeColor : ForeColor);
        }
    }
}
