// Stand-in for the drawing application's file formats: the real host program cannot be had here.
// A document is stored as JSON (pages, layers and the shape tree, shapes listed front to back);
// PNG export draws shapes as filled boxes, ellipses and text, and HPGL export writes each visible
// shape's outline as pen moves. Files are written through a FileStream (Mono path mapping).
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using Newtonsoft.Json;
using VGCore;

namespace QuasaVia
{
    internal static class DocumentFile
    {
        private class FileData { public List<PageData> pages = new List<PageData>(); }
        private class PageData { public double width = 210, height = 297; public List<LayerData> layers = new List<LayerData>(); }
        private class LayerData { public string name; public List<ShapeData> shapes = new List<ShapeData>(); }
        private class ShapeData
        {
            public string name, kind, fill, text, font;
            public double x, y, width, height, size;
            public bool visible = true;
            public List<ShapeData> children;
        }

        private static readonly Dictionary<string, cdrShapeType> Kinds = new Dictionary<string, cdrShapeType>
        {
            ["rectangle"] = cdrShapeType.cdrRectangleShape,
            ["ellipse"] = cdrShapeType.cdrEllipseShape,
            ["text"] = cdrShapeType.cdrTextShape,
            ["curve"] = cdrShapeType.cdrCurveShape,
            ["group"] = cdrShapeType.cdrGroupShape,
        };

        /// <summary>
        /// Reads only this stub's JSON layout, not the drawing application's own document format.
        /// </summary>
        public static Document Read(string path)
        {
            var data = JsonConvert.DeserializeObject<FileData>(File.ReadAllText(path));
            var document = new Document(path.Split('\\', '/').Last());
            foreach (var p in data.pages)
            {
                var page = document.Pages.Add(p.width, p.height);
                page.Layers.Items.Clear();
                foreach (var l in p.layers)
                {
                    var layer = page.Layers.Add(l.name);
                    foreach (var s in l.shapes) layer.Shapes.Add(ToShape(s));
                }
                if (page.Layers.Count == 0) page.Layers.Add("Layer 1");
            }
            if (document.Pages.Count == 0) document.Pages.Add();
            return document;
        }

        public static void Write(Document document, string path, bool selectionOnly)
        {
            var data = new FileData();
            if (selectionOnly)
            {
                var page = document.Pages[1];
                data.pages.Add(new PageData { width = page.SizeWidth, height = page.SizeHeight, layers = { new LayerData { name = "Layer 1", shapes = document.SelectedInOrder().Select(ToData).ToList() } } });
            }
            else
            {
                foreach (Page page in document.Pages)
                    data.pages.Add(new PageData
                    {
                        width = page.SizeWidth,
                        height = page.SizeHeight,
                        layers = page.Layers.Items.Select(l => new LayerData { name = l.Name, shapes = l.Shapes.Items.Select(ToData).ToList() }).ToList()
                    });
            }
            var json = JsonConvert.SerializeObject(data, Formatting.Indented, new JsonSerializerSettings { NullValueHandling = NullValueHandling.Ignore });
            WriteBytes(path, Encoding.UTF8.GetBytes(json));
        }

        private static Shape ToShape(ShapeData d)
        {
            var shape = new Shape(Kinds.TryGetValue(d.kind ?? "rectangle", out var type) ? type : throw new FormatException($"Unknown shape kind: {d.kind}"))
            {
                Name = d.name ?? "", X = d.x, Y = d.y, W = d.width, H = d.height, Text = d.text, Font = d.font, FontSize = d.size, Visible = d.visible
            };
            if (d.fill != null) shape.Fill.Color = ParseColor(d.fill);
            foreach (var child in d.children ?? new List<ShapeData>()) shape.Shapes.Add(ToShape(child));
            return shape;
        }

        private static ShapeData ToData(Shape s) => new ShapeData
        {
            name = s.Name, kind = Kinds.First(k => k.Value == s.Type).Key, x = s.X, y = s.Y, width = s.W, height = s.H,
            text = s.Text, font = s.Font, size = s.FontSize, visible = s.Visible, fill = FormatColor(s.Fill.Color),
            children = s.Shapes.Count > 0 ? s.Shapes.Items.Select(ToData).ToList() : null,
        };

        /// <summary>"#RRGGBB", or "cmyk C M Y K" with parts from 0 to 100.</summary>
        private static Color ParseColor(string text)
        {
            var color = new Color();
            if (text.StartsWith("#"))
            {
                int rgb = int.Parse(text.Substring(1), NumberStyles.HexNumber);
                color.RGBAssign(rgb >> 16 & 255, rgb >> 8 & 255, rgb & 255);
            }
            else
            {
                var p = text.Split(' ').Skip(1).Select(v => double.Parse(v, CultureInfo.InvariantCulture)).ToArray();
                color.CMYKAssign(p[0], p[1], p[2], p[3]);
            }
            return color;
        }

        private static string FormatColor(Color c)
        {
            if (c == null) return null;
            if (c.Type == cdrColorType.cdrColorCMYK)
                return string.Format(CultureInfo.InvariantCulture, "cmyk {0} {1} {2} {3}", c.CMYKCyan, c.CMYKMagenta, c.CMYKYellow, c.CMYKBlack);
            return $"#{c.RGBRed:X2}{c.RGBGreen:X2}{c.RGBBlue:X2}";
        }

        private static IEnumerable<Shape> VisibleLeaves(IEnumerable<Shape> shapes) =>
            shapes.Where(s => s.Visible).SelectMany(s => s.Type == cdrShapeType.cdrGroupShape ? VisibleLeaves(s.Shapes.Items) : new[] { s });

        /// <summary>Draws the shapes back to front, one document unit being a millimetre.</summary>
        public static void WritePng(List<Shape> shapes, string path, int width, int height, double dpiX, double dpiY, bool transparent)
        {
            // This stub draws each leaf only as a box, an ellipse or text from its bounds, so a
            // curve comes out as its bounding rectangle, unlike a real bitmap export.
            var leaves = VisibleLeaves(shapes).ToList();
            if (leaves.Count == 0) throw new InvalidOperationException("Nothing to export.");
            double left = leaves.Min(s => s.X), top = leaves.Max(s => s.Y + s.H);
            double boundsW = leaves.Max(s => s.X + s.W) - left, boundsH = top - leaves.Min(s => s.Y);
            double sx = width > 0 ? width / boundsW : dpiX / 25.4, sy = height > 0 ? height / boundsH : dpiY / 25.4;
            using (var bitmap = new System.Drawing.Bitmap(Math.Max(1, (int)Math.Ceiling(boundsW * sx)), Math.Max(1, (int)Math.Ceiling(boundsH * sy))))
            using (var g = Graphics.FromImage(bitmap))
            {
                g.Clear(transparent ? System.Drawing.Color.Transparent : System.Drawing.Color.White);
                foreach (var s in Enumerable.Reverse(leaves))
                {
                    var box = new RectangleF((float)((s.X - left) * sx), (float)((top - s.Y - s.H) * sy), (float)(s.W * sx), (float)(s.H * sy));
                    var c = s.Fill.Color;
                    var color = c == null ? System.Drawing.Color.Black : System.Drawing.Color.FromArgb(c.RGBRed, c.RGBGreen, c.RGBBlue);
                    using (var brush = new SolidBrush(color))
                    {
                        if (s.Text != null)
                        {
                            using (var font = new Font(s.Font ?? FontFamily.GenericSansSerif.Name, Math.Max(1f, box.Height * 0.8f), GraphicsUnit.Pixel))
                                g.DrawString(s.Text, font, brush, box.Location);
                        }
                        else if (c == null) g.DrawRectangle(Pens.Black, box.X, box.Y, box.Width, box.Height);
                        else if (s.Type == cdrShapeType.cdrEllipseShape) g.FillEllipse(brush, box);
                        else g.FillRectangle(brush, box);
                    }
                }
                using (var stream = new MemoryStream())
                {
                    bitmap.Save(stream, ImageFormat.Png);
                    WriteBytes(path, stream.ToArray());
                }
            }
        }

        /// <summary>Each visible shape's outline as pen moves, 40 plotter units to the millimetre.</summary>
        public static void WriteHpgl(List<Shape> shapes, string path)
        {
            var hpgl = new StringBuilder("IN;SP1;");
            foreach (var s in VisibleLeaves(shapes))
            {
                // Ellipses become 36 points, and every other shape, curves included, becomes its
                // bounding box, so the plot is not the shape's real outline.
                var points = s.Type == cdrShapeType.cdrEllipseShape
                    ? Enumerable.Range(0, 36).Select(i => (s.X + s.W / 2 * (1 + Math.Cos(i * Math.PI / 18)), s.Y + s.H / 2 * (1 + Math.Sin(i * Math.PI / 18)))).ToList()
                    : new List<(double, double)> { (s.X, s.Y), (s.X + s.W, s.Y), (s.X + s.W, s.Y + s.H), (s.X, s.Y + s.H) };
                points.Add(points[0]);
                var units = points.Select(p => $"{Math.Round(p.Item1 * 40)},{Math.Round(p.Item2 * 40)}").ToList();
                hpgl.Append($"PU{units[0]};PD{string.Join(",", units.Skip(1))};");
            }
            hpgl.Append("PU;SP0;");
            WriteBytes(path, Encoding.ASCII.GetBytes(hpgl.ToString()));
        }

        private static void WriteBytes(string path, byte[] bytes)
        {
            using (var stream = new FileStream(path, FileMode.Create, FileAccess.Write))
                stream.Write(bytes, 0, bytes.Length);
        }
    }
}
