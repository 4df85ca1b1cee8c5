// Stand-in for the drawing application's shape objects (Shape, Shapes, ShapeRange, Fill, Color):
// the real host program cannot be had here. Coordinates are in document units with Y pointing up;
// a group's bounds are its children's.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using VGCore;

namespace QuasaVia
{
    public class Shape : VGCore.Shape
    {
        internal double X, Y, W, H;             // left, bottom, width, height of a shape that is not a group
        internal string Text, Font;
        internal double FontSize;
        internal Shapes Container;              // the layer's or the parent group's collection

        internal Shape(cdrShapeType type)
        {
            Type = type;
            Shapes = new Shapes(null, this);
            Fill = new Fill(this);
        }

        public string Name { get; set; } = "";
        public cdrShapeType Type { get; internal set; }
        public Shapes Shapes { get; private set; }
        public Fill Fill { get; private set; }
        public bool Visible { get; set; } = true;

        private bool IsGroup => Type == cdrShapeType.cdrGroupShape;
        private IEnumerable<Shape> Leaves => IsGroup ? Shapes.Items.SelectMany(s => s.Leaves) : new[] { this };

        public double LeftX
        {
            get => IsGroup ? Leaves.Min(s => s.X) : X;
            set => Move(value - LeftX, 0);
        }

        public double TopY
        {
            get => IsGroup ? Leaves.Max(s => s.Y + s.H) : Y + H;
            set => Move(0, value - TopY);
        }

        public double SizeWidth => IsGroup ? Leaves.Max(s => s.X + s.W) - LeftX : W;
        public double SizeHeight => IsGroup ? TopY - Leaves.Min(s => s.Y) : H;
        public double OriginalHeight => SizeHeight;

        public double CenterX
        {
            get => LeftX + SizeWidth / 2;
            set => Move(value - CenterX, 0);
        }

        public double CenterY
        {
            get => TopY - SizeHeight / 2;
            set => Move(0, value - CenterY);
        }

        internal Layer Layer => Container.Layer ?? Container.Group.Layer;
        private Document Document => Layer.Page.Document;

        public bool Selected
        {
            get => Document.Selection.Contains(this);
            set
            {
                Document.Selection.Remove(this);
                if (value) Document.Selection.Add(this);
            }
        }

        public void Move(double DeltaX, double DeltaY)
        {
            foreach (var s in Leaves)
            {
                s.X += DeltaX;
                s.Y += DeltaY;
            }
        }

        /// <summary>Sets the position of the bottom left corner.</summary>
        public void SetPosition(double PositionX, double PositionY)
        {
            Move(PositionX - LeftX, PositionY - (TopY - SizeHeight));
        }

        public void GetSize(out double Width, out double Height)
        {
            Width = SizeWidth;
            Height = SizeHeight;
        }

        /// <summary>Scales the shape, or every child of a group, keeping the top left corner.</summary>
        public void SetSize(double Width, double Height)
        {
            double left = LeftX, top = TopY, sx = Width / SizeWidth, sy = Height / SizeHeight;
            foreach (var s in Leaves)
            {
                s.X = left + (s.X - left) * sx;
                s.Y = top - (top - s.Y - s.H) * sy - s.H * sy;
                s.W *= sx;
                s.H *= sy;
                s.FontSize *= sy;
            }
        }

        public void Delete()
        {
            Document.Selection.RemoveAll(s => s == this || s.IsInside(this));
            Container.Items.Remove(this);
        }

        public void OrderToFront()
        {
            Container.Items.Remove(this);
            Container.Items.Insert(0, this);
        }

        public void Copy()
        {
            // The copy goes to an in-memory field shared by this stub's documents, not to the
            // system clipboard that the real application uses.
            Application.Clipboard = Clone();
        }

        public void ConvertToCurves()
        {
            // Only the type changes in this stub: the bounding box stays and no curve nodes are
            // made, unlike a real conversion to curves.
            Type = cdrShapeType.cdrCurveShape;
        }

        /// <summary>Puts a group's children in its place, in the same order.</summary>
        public ShapeRange Ungroup()
        {
            var children = Shapes.Items.ToList();
            int at = Container.Items.IndexOf(this);
            Container.Items.Remove(this);
            Document.Selection.Remove(this);
            foreach (var child in Enumerable.Reverse(children))
            {
                child.Container = Container;
                Container.Items.Insert(at, child);
            }
            Shapes.Items.Clear();
            return new ShapeRange(children);
        }

        internal bool IsInside(Shape group)
        {
            for (var g = Container?.Group; g != null; g = g.Container?.Group)
                if (g == group) return true;
            return false;
        }

        internal Shape Clone()
        {
            var copy = (Shape)MemberwiseClone();
            copy.Shapes = new Shapes(null, copy);
            copy.Fill = new Fill(copy) { Color = Fill.Color?.Clone() };
            copy.Container = null;
            foreach (var child in Shapes.Items) copy.Shapes.Add(child.Clone());
            return copy;
        }
    }

    public class Shapes : IEnumerable
    {
        internal readonly Layer Layer;
        internal readonly Shape Group;
        internal readonly List<Shape> Items = new List<Shape>();

        internal Shapes(Layer layer, Shape group)
        {
            Layer = layer;
            Group = group;
        }

        public int Count => Items.Count;

        /// <summary>Index 1 is the front.</summary>
        public Shape this[int Index] => Items[Index - 1];

        public ShapeRange All() => new ShapeRange(Items);

        public IEnumerator GetEnumerator() => Items.ToList().GetEnumerator();

        /// <summary>Puts a shape at the front.</summary>
        internal void Insert(Shape shape)
        {
            shape.Container = this;
            Items.Insert(0, shape);
        }

        /// <summary>Puts a shape at the back, as a file lists them front to back.</summary>
        internal void Add(Shape shape)
        {
            shape.Container = this;
            Items.Add(shape);
        }
    }

    public class ShapeRange : VGCore.ShapeRange
    {
        private readonly List<Shape> items;

        public ShapeRange() : this(Enumerable.Empty<Shape>()) { }

        internal ShapeRange(IEnumerable<Shape> shapes)
        {
            items = shapes.ToList();
        }

        public int Count => items.Count;

        /// <summary>Indexes start at 1.</summary>
        public Shape this[int Index] => items[Index - 1];

        VGCore.Shape VGCore.ShapeRange.this[int Index] => this[Index];

        /// <summary>The shapes become the children of one new group, in front on the layer of the first.</summary>
        public Shape Group()
        {
            var group = new Shape(cdrShapeType.cdrGroupShape);
            var layer = items[0].Layer;
            foreach (var s in items)
            {
                s.Layer.Page.Document.Selection.Remove(s);
                s.Container.Items.Remove(s);
                group.Shapes.Add(s);
            }
            layer.Shapes.Insert(group);
            return group;
        }

        /// <summary>Orders the range so that a shape comes first wherever the expression holds with it as @shape1.</summary>
        public void Sort(string CompareExpression)
        {
            var expression = new SortExpression(CompareExpression);
            var sorted = new List<Shape>();
            foreach (var s in items)
            {
                int at = sorted.FindIndex(t => expression.Holds(s, t));
                sorted.Insert(at < 0 ? sorted.Count : at, s);
            }
            items.Clear();
            items.AddRange(sorted);
        }
    }

    public class Fill
    {
        private readonly Shape shape;
        internal Color Color;

        internal Fill(Shape shape) { this.shape = shape; }

        public Color UniformColor => Color ?? new Color();

        /// <summary>Fills the shape, or every child of a group, with a copy of the colour.</summary>
        public void ApplyUniformFill(Color Color)
        {
            this.Color = Color.Clone();
            foreach (var child in shape.Shapes.Items) child.Fill.ApplyUniformFill(Color);
        }
    }

    public class Color : VGCore.Color
    {
        private double c, m, y, k;
        private int r, g, b;

        public cdrColorType Type { get; private set; } = cdrColorType.cdrColorRGB;

        public void RGBAssign(int Red, int Green, int Blue)
        {
            Type = cdrColorType.cdrColorRGB;
            r = Red; g = Green; b = Blue;
        }

        public void CMYKAssign(double Cyan, double Magenta, double Yellow, double Black)
        {
            Type = cdrColorType.cdrColorCMYK;
            c = Cyan; m = Magenta; y = Yellow; k = Black;
        }

        public int RGBRed => Type == cdrColorType.cdrColorRGB ? r : FromCmyk(c);
        public int RGBGreen => Type == cdrColorType.cdrColorRGB ? g : FromCmyk(m);
        public int RGBBlue => Type == cdrColorType.cdrColorRGB ? b : FromCmyk(y);
        public double CMYKCyan => c;
        public double CMYKMagenta => m;
        public double CMYKYellow => y;
        public double CMYKBlack => k;

        /// <summary>
        /// This is a plain CMYK-to-RGB formula with no colour management, so the RGB values of a
        /// CMYK colour can differ from the real application's.
        /// </summary>
        private int FromCmyk(double part) => (int)Math.Round(255 * (1 - part / 100) * (1 - k / 100));

        internal Color Clone() => (Color)MemberwiseClone();
    }
}
