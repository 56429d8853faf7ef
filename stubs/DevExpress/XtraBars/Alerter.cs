// Stand-in for DevExpress (not served here): the alert window, a small borderless form shown in a
// corner of the screen for a while. Written from the callers in App.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraBars.Alerter
{
    public enum AlertFormLocation { TopLeft, TopRight, BottomLeft, BottomRight }
    public enum AlertFormShowingEffect { FadeIn, MoveHorizontal, MoveVertical, SlideHorizontal, SlideVertical }
    public enum AlertFormDisplaySpeed { Slow, Moderate, Fast }

    public class AlertInfo
    {
        public AlertInfo(string caption, string text) { Caption = caption; Text = text; }
        public AlertInfo(string caption, string text, Image image) : this(caption, text) { Image = image; }
        public string Caption { get; set; }
        public string Text { get; set; }
        public Image Image { get; set; }
        public object Tag { get; set; }
    }

    public class AlertClickEventArgs : EventArgs
    {
        public AlertClickEventArgs(AlertInfo info, Form alertForm) { Info = info; AlertForm = alertForm; }
        public AlertInfo Info { get; }
        public Form AlertForm { get; }
    }
    public delegate void AlertClickEventHandler(object sender, AlertClickEventArgs e);

    public class AlertControl : Component
    {
        public AlertControl() { }
        public AlertControl(IContainer container) { container?.Add(this); }

        public event AlertClickEventHandler AlertClick;
        public AlertFormLocation FormLocation { get; set; } = AlertFormLocation.BottomRight;
        /// <summary>
        /// FormShowingEffect and FormDisplaySpeed are stored but never read here, so the window
        /// just appears; DevExpress animates the window with them.
        /// </summary>
        public AlertFormShowingEffect FormShowingEffect { get; set; }
        public AlertFormDisplaySpeed FormDisplaySpeed { get; set; }
        public int AutoFormDelay { get; set; } = 7000;
        public bool AutoHeight { get; set; }
        public AppearanceObject AppearanceText { get; } = new AppearanceObject();

        public void Show(Form owner, string caption, string text) { Show(owner, new AlertInfo(caption, text)); }
        public void Show(Form owner, string caption, string text, Image image) { Show(owner, new AlertInfo(caption, text, image)); }

        // The window lives on its own: callers dispose the control right after Show.
        public void Show(Form owner, AlertInfo info)
        {
            var form = new Form
            {
                FormBorderStyle = FormBorderStyle.FixedToolWindow, ShowInTaskbar = false, TopMost = true,
                StartPosition = FormStartPosition.Manual, Text = info.Caption ?? "", Width = 320, Height = 110,
            };
            var picture = new PictureBox { Image = info.Image, Dock = DockStyle.Left, Width = info.Image == null ? 0 : 56, SizeMode = PictureBoxSizeMode.CenterImage };
            var label = new Label { Text = info.Text ?? "", Dock = DockStyle.Fill, Padding = new Padding(6) };
            if (AppearanceText.Options.UseFont) label.Font = AppearanceText.Font;
            form.Controls.Add(label);
            form.Controls.Add(picture);
            if (AutoHeight)
                form.Height = Math.Max(form.Height, TextRenderer.MeasureText(label.Text, label.Font, new Size(form.ClientSize.Width - picture.Width - 12, 0), TextFormatFlags.WordBreak).Height + 40);
            var area = (owner != null ? Screen.FromControl(owner) : Screen.PrimaryScreen).WorkingArea;
            bool left = FormLocation == AlertFormLocation.TopLeft || FormLocation == AlertFormLocation.BottomLeft;
            bool top = FormLocation == AlertFormLocation.TopLeft || FormLocation == AlertFormLocation.TopRight;
            form.Location = new Point(left ? area.Left : area.Right - form.Width, top ? area.Top : area.Bottom - form.Height);
            // The handlers are copied as Show runs, so a handler added to AlertClick later is not
            // called for this window; DevExpress raises the event as it stands at the time of the
            // click.
            var click = AlertClick;
            EventHandler clicked = (s, e) => click?.Invoke(this, new AlertClickEventArgs(info, form));
            label.Click += clicked;
            picture.Click += clicked;
            if (AutoFormDelay > 0)
            {
                var timer = new Timer { Interval = AutoFormDelay };
                timer.Tick += (s, e) => form.Close();
                form.FormClosed += (s, e) => timer.Dispose();
                timer.Start();
            }
            form.Show();
        }
    }
}
