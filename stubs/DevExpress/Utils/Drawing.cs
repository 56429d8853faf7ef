// Stand-in for DevExpress (not served here): drawing helpers over System.Drawing, and the behaviour manager component.
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;

namespace DevExpress.Utils.Drawing
{
    public enum ImageLayoutMode { Default, Stretch, ZoomInside, ZoomOutside, StretchHorizontal, StretchVertical, TopLeft, TopCenter, TopRight, MiddleLeft, MiddleCenter, MiddleRight, BottomLeft, BottomCenter, BottomRight, Squeeze }

    // Wraps a Graphics and keeps the solid brushes it hands out.
    public class GraphicsCache : System.IDisposable
    {
        readonly Dictionary<Color, SolidBrush> brushes = new Dictionary<Color, SolidBrush>();
        public GraphicsCache(Graphics graphics) { Graphics = graphics; }
        public GraphicsCache(System.Windows.Forms.PaintEventArgs e) : this(e.Graphics) { }
        public Graphics Graphics { get; }

        public Brush GetSolidBrush(Color color)
        {
            if (!brushes.TryGetValue(color, out var b)) brushes[color] = b = new SolidBrush(color);
            return b;
        }
        public void FillRectangle(Brush brush, Rectangle r) { Graphics.FillRectangle(brush, r); }
        public void FillRectangle(Color color, Rectangle r) { Graphics.FillRectangle(GetSolidBrush(color), r); }
        public void DrawRectangle(Pen pen, Rectangle r) { Graphics.DrawRectangle(pen, r); }
        public void DrawString(string text, Font font, Brush brush, Rectangle r, StringFormat format) { Graphics.DrawString(text, font, brush, r, format); }
        public void DrawString(string text, Font font, Brush brush, RectangleF r, StringFormat format) { Graphics.DrawString(text, font, brush, r, format); }
        public void DrawImage(Image image, Rectangle r) { if (image != null) Graphics.DrawImage(image, r); }
        public void Dispose() { foreach (var b in brushes.Values) b.Dispose(); brushes.Clear(); }
    }
}

namespace DevExpress.Utils.Text
{
    public static class TextUtils
    {
        public static void DrawString(Graphics g, string text, Font font, Color foreColor, Rectangle bounds)
        {
            using (var b = new SolidBrush(foreColor)) g.DrawString(text ?? "", font, b, bounds);
        }
        public static Size GetStringSize(Graphics g, string text, Font font, StringFormat format, int maxWidth)
        {
            return Size.Ceiling(g.MeasureString(text ?? "", font, maxWidth, format));
        }
    }
}

namespace DevExpress.Utils.Behaviors
{
    // Holds behaviours attached to controls; the program only creates and initializes it.
    public class BehaviorManager : Component, ISupportInitialize
    {
        public BehaviorManager() { }
        public BehaviorManager(IContainer container) : this() { container?.Add(this); }
        public void BeginInit() { }
        public void EndInit() { }
    }
}

namespace DevExpress.Utils.Paint
{
    // The painter the controls draw with. WinForms here always draws with GDI+, so forcing it leaves
    // nothing to switch.
    public static class XPaint
    {
        public static void ForceGDIPlusPaint() { }
    }
}
