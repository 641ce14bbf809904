// Stand-in for the VB6 Shape control of the upgrade tool's Artinsoft.VB6.Gui library, which
// cannot be had here: a control that draws a filled and bordered rectangle.
using System.Drawing;
using System.Windows.Forms;

namespace Artinsoft.VB6.Gui
{
    public class ShapeHelper : Control
    {
        public enum BackStyleConstants { Transparent, Opaque }
        public enum BorderStyleConstants { FSTransparent, FSSolid }
        public enum FillStyleConstants { FSSolid, FSTransparent }
        public enum ShapeConstants { Rectangle }

        public BackStyleConstants BackStyle { get; set; }
        public Color BorderColor { get; set; }
        public BorderStyleConstants BorderStyle { get; set; }
        public int BorderWidth { get; set; }
        public Color FillColor { get; set; }
        public FillStyleConstants FillStyle { get; set; }
        public int RoundPercent { get; set; }
        public ShapeConstants Shape { get; set; }

        public ShapeHelper()
        {
            SetStyle(ControlStyles.SupportsTransparentBackColor, true);
        }

        protected override void OnPaintBackground(PaintEventArgs e)
        {
            if (BackStyle == BackStyleConstants.Opaque)
                base.OnPaintBackground(e);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            // RoundPercent and Shape are never read in this stub, so every shape is drawn as a
            // plain rectangle. The library's helper also draws rounded and oval shapes.
            var area = new Rectangle(0, 0, Width - 1, Height - 1);
            if (FillStyle == FillStyleConstants.FSSolid)
                using (var brush = new SolidBrush(FillColor))
                    e.Graphics.FillRectangle(brush, area);
            if (BorderStyle == BorderStyleConstants.FSSolid)
                using (var pen = new Pen(BorderColor, BorderWidth))
                    e.Graphics.DrawRectangle(pen, area);
        }
    }
}
