using System;
using CytaZo.Tech.Cdr.Sdk;

// Opens a document (the stand-in's format), finds its biggest shape and fits the smallest one to
// the biggest one's width, then to its height.
//   mono CytaZo.Tech.Cdr.Sdk.Example.exe [document]
class Example
{
    static void Main(string[] args)
    {
        var app = new QuasaVia.Application();
        var document = app.OpenDocument(args.Length > 0 ? args[0] : "shapes.json");
        var shapes = document.ActiveLayer.Shapes.All();

        var biggest = (QuasaVia.Shape)ShapeRangeUtils.FindBiggestShape(shapes);
        if (biggest == null)
        {
            Console.WriteLine("The document has no shape.");
            return;
        }
        Console.WriteLine($"Biggest: {biggest.Name} ({biggest.SizeWidth} x {biggest.SizeHeight})");

        var smallest = shapes[shapes.Count];
        Console.WriteLine($"Smallest: {smallest.Name} ({smallest.SizeWidth} x {smallest.SizeHeight})");
        ShapeUtils.AdjustToReferenceWidth(smallest, biggest);
        Console.WriteLine($"{smallest.Name} at {biggest.Name}'s width: {smallest.SizeWidth} x {smallest.SizeHeight}");
        ShapeUtils.AdjustToReferenceHeight(smallest, biggest);
        Console.WriteLine($"{smallest.Name} at {biggest.Name}'s height: {smallest.SizeWidth} x {smallest.SizeHeight}");
    }
}
