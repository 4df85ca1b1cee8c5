/*
 * Tests the shape helpers against a document loaded from JSON. FindBiggestShape returns the
 * largest-area shape and reorders the range by area. The width and height adjusters scale a target
 * to one dimension of a reference while keeping the target's aspect ratio. Every test calls
 * OpenShapes for fresh shapes, so the sorting and resizing done by one test never reach another.
 */
using System;
using System.IO;
using CytaZo.Tech.Cdr.Sdk;
using Xunit;

public class ShapeUtilsTests
{
    // Three rectangles on the stand-in's layer, front to back: 50 x 30, 40 x 20 and 80 x 60.
    private static QuasaVia.ShapeRange OpenShapes()
    {
        var path = Path.GetTempFileName();
        File.WriteAllText(path, @"{ ""pages"": [ { ""layers"": [ { ""name"": ""L"", ""shapes"": [
            { ""name"": ""Middle"", ""width"": 50, ""height"": 30 },
            { ""name"": ""Small"", ""width"": 40, ""height"": 20 },
            { ""name"": ""Big"", ""width"": 80, ""height"": 60 } ] } ] } ] }");
        // The range is indexed from 1, so file order gives Middle at 1, Small at 2 and Big at 3.
        var shapes = new QuasaVia.Application().OpenDocument(path).ActiveLayer.Shapes.All();
        File.Delete(path);
        return shapes;
    }

    [Fact]
    public void FindBiggestShapeSortsTheRangeLargestAreaFirst()
    {
        var shapes = OpenShapes();
        Assert.Equal("Big", ((QuasaVia.Shape)ShapeRangeUtils.FindBiggestShape(shapes)).Name);
        // Areas 4800, 1500 and 800 show that the range itself is sorted, not just searched.
        Assert.Equal(new[] { "Big", "Middle", "Small" }, new[] { shapes[1].Name, shapes[2].Name, shapes[3].Name });
    }

    [Fact]
    public void AdjustToReferenceWidthKeepsTheAspectRatio()
    {
        var shapes = OpenShapes();
        ShapeUtils.AdjustToReferenceWidth(shapes[2], shapes[3]);
        // Small is 40 x 20 and Big is 80 wide: scaling by 2 gives 80 x 40.
        Assert.Equal(80, shapes[2].SizeWidth, 6);
        Assert.Equal(40, shapes[2].SizeHeight, 6);
    }

    [Fact]
    public void AdjustToReferenceHeightKeepsTheAspectRatio()
    {
        var shapes = OpenShapes();
        ShapeUtils.AdjustToReferenceHeight(shapes[1], shapes[2]);
        Assert.Equal(20, shapes[1].SizeHeight, 6);
        // Middle is 50 x 30 and Small is 20 high: scaling by 2/3 gives 33.33 x 20.
        Assert.Equal(50 * 20 / 30.0, shapes[1].SizeWidth, 6);
    }

    [Fact]
    public void NullAndEmptyInputs()
    {
        Assert.Null(ShapeRangeUtils.FindBiggestShape(null));
        Assert.Null(ShapeRangeUtils.FindBiggestShape(new QuasaVia.ShapeRange()));
        var shape = OpenShapes()[1];
        // ParamName shows which argument is checked first when both are involved.
        Assert.Equal("targetShape", Assert.Throws<ArgumentNullException>(() => ShapeUtils.AdjustToReferenceWidth(null, shape)).ParamName);
        Assert.Equal("referenceShape", Assert.Throws<ArgumentNullException>(() => ShapeUtils.AdjustToReferenceWidth(shape, null)).ParamName);
        Assert.Equal("targetShape", Assert.Throws<ArgumentNullException>(() => ShapeUtils.AdjustToReferenceHeight(null, shape)).ParamName);
        Assert.Equal("referenceShape", Assert.Throws<ArgumentNullException>(() => ShapeUtils.AdjustToReferenceHeight(shape, null)).ParamName);
    }
}
