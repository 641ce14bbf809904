// Stand-in for the Visual Basic Power Packs shapes, which cannot be had here: a container
// control that draws the rectangles placed on it.
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Microsoft.VisualBasic.PowerPacks
{
    public enum BackStyle { Transparent, Opaque }

    public abstract class Shape
    {
        public string Name { get; set; }

        internal abstract void Draw(Graphics graphics);
    }

    public class RectangleShape : Shape
    {
        public Color BackColor { get; set; }
        public BackStyle BackStyle { get; set; }
        public Point Location { get; set; }
        public Size Size { get; set; }

        internal override void Draw(Graphics graphics)
        {
            var area = new Rectangle(Location, Size);
            if (BackStyle == BackStyle.Opaque)
                using (var brush = new SolidBrush(BackColor))
                    graphics.FillRectangle(brush, area);
            // The border is always drawn with a one-pixel black pen in this stub. The Power Packs
            // RectangleShape takes its border from its BorderColor and BorderWidth properties.
            graphics.DrawRectangle(Pens.Black, area);
        }
    }

    public class ShapeContainer : Control
    {
        public class ShapeCollection : List<Shape> { }

        public ShapeCollection Shapes { get; } = new ShapeCollection();

        protected override void OnPaint(PaintEventArgs e)
        {
            foreach (var shape in Shapes)
                shape.Draw(e.Graphics);
        }
    }
}
