// Stand-in for Microsoft.VisualBasic.PowerPacks, which no package registry here serves. Written
// from the program's designers only: a container control that draws the line shapes it holds.
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Microsoft.VisualBasic.PowerPacks
{
    public abstract class Shape
    {
        public string Name { get; set; }
        internal abstract void Draw(Graphics g);
    }

    public class LineShape : Shape
    {
        public int X1 { get; set; }
        public int X2 { get; set; }
        public int Y1 { get; set; }
        public int Y2 { get; set; }
        public int BorderWidth { get; set; } = 1;

        internal override void Draw(Graphics g)
        {
            // Always draws in black: this class has no BorderColor, unlike the PowerPacks
            // LineShape, whose border color can be set.
            using (var pen = new Pen(Color.Black, BorderWidth))
                g.DrawLine(pen, X1, Y1, X2, Y2);
        }
    }

    public class ShapeCollection : List<Shape>
    {
        readonly Control owner;

        internal ShapeCollection(Control owner)
        {
            this.owner = owner;
        }

        public new void AddRange(IEnumerable<Shape> shapes)
        {
            base.AddRange(shapes);
            owner.Invalidate();
        }
    }

    public class ShapeContainer : UserControl
    {
        public ShapeContainer()
        {
            Shapes = new ShapeCollection(this);
        }

        public ShapeCollection Shapes { get; }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            foreach (var shape in Shapes)
                shape.Draw(e.Graphics);
        }
    }
}
