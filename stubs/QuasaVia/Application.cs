// Stand-in for the drawing application's automation objects (Application, Document, Page, Layer):
// the real host program cannot be had here. It keeps the drawing in memory and saves documents in
// a JSON format of its own (DocumentFile.cs).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using VGCore;

namespace QuasaVia
{
    public class Application
    {
        // One clipboard shared by every document: Shape.Copy puts a deep copy here, Layer.Paste takes one.
        internal static Shape Clipboard;
        private Document lastDocument;

        /// <summary>
        /// These three flags are only stored in this stub and change nothing, whereas in the real
        /// application they affect its window, its events and its redrawing.
        /// </summary>
        public bool Visible { get; set; }
        public bool EventsEnabled { get; set; } = true;
        public bool Optimization { get; set; }

        /// <summary>
        /// Does nothing in this stub, whereas the real application redraws its windows here.
        /// </summary>
        public void Refresh() { }

        /// <summary>The documents created or opened and not closed yet.</summary>
        public List<Document> Documents { get; } = new List<Document>();

        public Document CreateDocument()
        {
            lastDocument = new Document("Untitled");
            lastDocument.Pages.Add();
            return Opened(lastDocument);
        }

        /// <summary>
        /// CodePage is ignored, and only this stub's JSON format is read (DocumentFile.Read), not
        /// the drawing application's own document files.
        /// </summary>
        public Document OpenDocument(string FileName, int CodePage = 0)
        {
            lastDocument = DocumentFile.Read(FileName);
            return Opened(lastDocument);
        }

        private Document Opened(Document document)
        {
            document.Owner = this;
            Documents.Add(document);
            return document;
        }

        /// <summary>The selection of the document created or opened last.</summary>
        public ShapeRange ActiveSelectionRange => lastDocument?.SelectionRange;
    }

    public class Document
    {
        internal readonly List<Shape> Selection = new List<Shape>();
        internal Application Owner;

        internal Document(string name)
        {
            Name = name;
            Pages = new Pages(this);
        }

        public string Name { get; internal set; }
        public cdrUnit Unit { get; set; } = cdrUnit.cdrMillimeter;
        public Pages Pages { get; }
        public Layer ActiveLayer => Pages[1].ActiveLayer;
        public ShapeRange SelectionRange => new ShapeRange(SelectedInOrder());

        /// <summary>
        /// Options.Filter and Options.Version are ignored here: the file is always this stub's
        /// JSON, and only Options.Range is honoured.
        /// </summary>
        public void SaveAs(string FileName, StructSaveAsOptions Options = null)
        {
            bool selectionOnly = Options != null && Options.Range == cdrExportRange.cdrSelection;
            DocumentFile.Write(this, FileName, selectionOnly);
        }

        public ExportFilter ExportBitmap(string FileName, cdrFilter Filter, cdrExportRange Range, cdrImageType ImageType,
            int Width, int Height, double ResolutionX, double ResolutionY, cdrAntiAliasingType AntiAliasingType,
            bool Dithered, bool Transparent, bool UseColorProfile, bool MaintainLayers,
            cdrCompressionType Compression, object PaletteOptions, object ExportArea)
        {
            // Only PNG is supported in this stub, and of the remaining arguments only the size,
            // resolution and transparency are used.
            if (Filter != cdrFilter.cdrPNG) throw new NotSupportedException(Filter.ToString());
            var shapes = ShapesIn(Range);
            return new ExportFilter(() => DocumentFile.WritePng(shapes, FileName, Width, Height, ResolutionX, ResolutionY, Transparent));
        }

        public ExportFilter ExportEx(string FileName, cdrFilter Filter, cdrExportRange Range, StructExportOptions Options)
        {
            if (Filter != cdrFilter.cdrHPGL) throw new NotSupportedException(Filter.ToString());
            var shapes = ShapesIn(Range);
            return new ExportFilter(() => DocumentFile.WriteHpgl(shapes, FileName));
        }

        public void Close()
        {
            Selection.Clear();
            Owner?.Documents.Remove(this);
        }

        private List<Shape> ShapesIn(cdrExportRange range)
        {
            if (range == cdrExportRange.cdrSelection) return SelectedInOrder();
            var pages = range == cdrExportRange.cdrCurrentPage ? new[] { Pages[1] } : Pages.Cast<Page>();
            return pages.SelectMany(p => p.Layers.Cast<Layer>()).SelectMany(l => l.Shapes.Items).ToList();
        }

        /// <summary>Selected shapes front to back; a shape inside a selected group is not listed again.</summary>
        internal List<Shape> SelectedInOrder()
        {
            var found = new List<Shape>();
            void Walk(IEnumerable<Shape> shapes)
            {
                foreach (var s in shapes)
                {
                    if (Selection.Contains(s)) found.Add(s);
                    else Walk(s.Shapes.Items);
                }
            }
            foreach (Page p in Pages)
                foreach (Layer l in p.Layers) Walk(l.Shapes.Items);
            return found;
        }
    }

    public class Pages : IEnumerable
    {
        private readonly Document document;
        internal readonly List<Page> Items = new List<Page>();

        internal Pages(Document document) { this.document = document; }

        public int Count => Items.Count;

        /// <summary>Page numbers start at 1.</summary>
        public Page this[int Index] => Items[Index - 1];

        internal Page Add(double width = 210, double height = 297)
        {
            var page = new Page(document) { SizeWidth = width, SizeHeight = height };
            Items.Add(page);
            page.Layers.Add("Layer 1");
            return page;
        }

        public IEnumerator GetEnumerator() => Items.ToList().GetEnumerator();
    }

    public class Page
    {
        internal readonly Document Document;

        internal Page(Document document)
        {
            Document = document;
            Layers = new Layers(this);
        }

        public Layers Layers { get; }
        public Layer ActiveLayer => Layers[1];
        public double SizeWidth { get; internal set; }
        public double SizeHeight { get; internal set; }
    }

    public class Layers : IEnumerable
    {
        private readonly Page page;
        internal readonly List<Layer> Items = new List<Layer>();

        internal Layers(Page page) { this.page = page; }

        public int Count => Items.Count;
        public Layer this[int Index] => Items[Index - 1];
        public Layer this[string Name] => Items.First(l => l.Name == Name);

        public Layer Add(string Name)
        {
            var layer = new Layer(page, Name);
            Items.Add(layer);
            return layer;
        }

        public IEnumerator GetEnumerator() => Items.ToList().GetEnumerator();
    }

    public class Layer
    {
        internal readonly Page Page;

        internal Layer(Page page, string name)
        {
            Page = page;
            Name = name;
            Shapes = new Shapes(this, null);
        }

        public string Name { get; set; }
        public Shapes Shapes { get; }

        /// <summary>Puts a copy of the clipboard's shape in front, where the original stood.</summary>
        public Shape Paste()
        {
            if (Application.Clipboard == null) throw new InvalidOperationException("The clipboard is empty.");
            var shape = Application.Clipboard.Clone();
            Shapes.Insert(shape);
            return shape;
        }

        /// <summary>Text whose box is as high as the font size (in points) and as wide as its characters.</summary>
        public Shape CreateArtisticText(double Left, double Bottom, string Text, cdrTextLanguage LanguageID,
            cdrTextCharSet CharSet, string Font, float Size, cdrTriState Bold, cdrTriState Italic,
            cdrFontLine Underline, cdrAlignment Alignment)
        {
            // This stub estimates the box from the character count, and it ignores the language,
            // character set, bold, italic, underline and alignment arguments.
            double height = Size * 25.4 / 72;
            double width = Text.Sum(c => c > 0x2E80 ? 1.0 : 0.6) * height;
            var shape = new Shape(cdrShapeType.cdrTextShape) { X = Left, Y = Bottom, W = width, H = height, Text = Text, Font = Font, FontSize = Size };
            Shapes.Insert(shape);
            return shape;
        }
    }

    /// <summary>What ExportBitmap and ExportEx return: the file is written by Finish.</summary>
    public class ExportFilter
    {
        private readonly Action write;
        internal ExportFilter(Action write) { this.write = write; }
        public void Finish() => write();
    }

    public class StructSaveAsOptions
    {
        public cdrFilter Filter { get; set; }
        public cdrExportRange Range { get; set; }
        public cdrFileVersion Version { get; set; }
    }

    public class StructExportOptions
    {
        public bool MaintainAspect { get; set; }
        public cdrAntiAliasingType AntiAliasingType { get; set; }
    }
}
