/*
 * Declares the names that the wrapper classes in this namespace inherit from and take as
 * arguments: one interface per object kind, most of them empty and many deriving from a matching
 * IVG-prefixed interface, plus enums that name option values. Only Shape and ShapeRange carry
 * members, so they are the only types here that code can call into directly; the rest serve as
 * type names for parameters, results and class bases. Enum members carry no explicit values, so
 * each takes its position counting from zero, and inserting or reordering a member renumbers every
 * member after it.
 */
namespace VGCore
{
    /// <summary>
    /// Application derives from nothing and declares nothing, so it can only be held and passed
    /// along as a reference.
    /// </summary>
    public interface Application { }
    public interface ArrowHead : IVGArrowHead { }
    public interface ArrowHeadOptions : IVGArrowHeadOptions { }
    public interface ArrowHeads : IVGArrowHeads { }
    public interface BSpline : IVGBSpline { }
    public interface BSplineControlPoint : IVGBSplineControlPoint { }
    public interface BSplineControlPoints : IVGBSplineControlPoints { }
    /// <summary>
    /// Bitmap, like most names here, is an empty interface deriving from its IVG counterpart;
    /// because implementing Bitmap implies IVGBitmap, declaring Bitmap alone satisfies both.
    /// </summary>
    public interface Bitmap : IVGBitmap { }
    public interface BitmapImage { }
    public interface Clipboard : IVGClipboard { }
    public interface CloneLink : IVGCloneLink { }
    public interface Color : IVGColor { }
    public interface Colors { }
    public interface CrossPoints { }
    /// <summary>
    /// Curve is the source type of EffectEnvelopeClass.CopyFromCurve; having no members, it is only
    /// passed through to the COM object.
    /// </summary>
    public interface Curve { }
    public interface CurveElement { }
    public interface Document { }
    public interface Documents : IVGDocuments { }
    public interface Duotone : IVGDuotone { }
    public interface DuotoneInk : IVGDuotoneInk { }
    /// <summary>
    /// DuotoneOverprintClass implements this interface and its IVGDuotoneOverprint base, the
    /// pairing most wrapper classes use. ExportFilterClass instead pairs ExportFilter with
    /// ICyrofenExportFilter, which ExportFilter does not derive from.
    /// </summary>
    public interface DuotoneOverprint : IVGDuotoneOverprint { }
    public interface EPS : IVGEPS { }
    /// <summary>
    /// The specific effect interfaces below derive only from their own IVG interfaces and not from
    /// Effect, so an EffectBlend reference is not assignable to Effect.
    /// </summary>
    public interface Effect : IVGEffect { }
    public interface EffectBlend : IVGEffectBlend { }
    public interface EffectDistortion : IVGEffectDistortion { }
    public interface EffectDropShadow : IVGEffectDropShadow { }
    /// <summary>
    /// EffectEnvelope is both a base of EffectEnvelopeClass and the Source type of its CopyFrom, so
    /// one envelope wrapper can be copied from another.
    /// </summary>
    public interface EffectEnvelope : IVGEffectEnvelope { }
    /// <summary>
    /// EffectExtrude is also the Source type taken by EffectExtrudeClass.CopyFrom and
    /// ExtrudeVanishingPointClass.Share.
    /// </summary>
    public interface EffectExtrude : IVGEffectExtrude { }
    public interface EffectInnerShadow : IVGEffectInnerShadow { }
    public interface EffectLens : IVGEffectLens { }
    public interface Effects : IVGEffects { }
    public interface Ellipse : IVGEllipse { }
    /// <summary>
    /// ExportFilter does not derive from ICyrofenExportFilter, so an ExportFilter reference cannot
    /// be used where an ICyrofenExportFilter is expected without a cast.
    /// </summary>
    public interface ExportFilter { }
    public interface ExtrudeVanishingPoint : IVGExtrudeVanishingPoint { }
    public interface Fill { }
    public interface FrameWork { }
    public interface GMSManager : IVGGMSManager { }
    public interface GMSProject : IVGGMSProject { }
    public interface GMSProjects : IVGGMSProjects { }
    public interface Grid : IVGGrid { }
    public interface Guide : IVGGuide { }
    public interface HatchFill : IVGHatchFill { }
    public interface HatchFills : IVGHatchFills { }
    public interface HatchLibraries : IVGHatchLibraries { }
    public interface HatchLibrary : IVGHatchLibrary { }
    public interface HatchPattern : IVGHatchPattern { }
    public interface HatchPatterns : IVGHatchPatterns { }
    public interface ICUIDataSourceFactory { }
    public interface ICUIStatusText { }
    public interface IColorConversionHandler { }
    public interface ICyrofenExportFilter { }
    public interface ICyrofenImportFilter { }
    public interface IImportCropHandler { }
    public interface IImportResampleHandler { }
    public interface IPDFVBASettings { }
    public interface IStructImportResampleOptions { }
    public interface IVGArrowHead { }
    public interface IVGArrowHeadOptions { }
    public interface IVGArrowHeads { }
    public interface IVGBBoxSnapPoint { }
    public interface IVGBSpline { }
    public interface IVGBSplineControlPoint { }
    public interface IVGBSplineControlPoints { }
    public interface IVGBitmap { }
    public interface IVGClipboard { }
    public interface IVGCloneLink { }
    public interface IVGColor { }
    public interface IVGDocuments { }
    public interface IVGDuotone { }
    public interface IVGDuotoneInk { }
    public interface IVGDuotoneOverprint { }
    public interface IVGEPS { }
    public interface IVGEffect { }
    public interface IVGEffectBlend { }
    public interface IVGEffectDistortion { }
    public interface IVGEffectDropShadow { }
    public interface IVGEffectEnvelope { }
    public interface IVGEffectExtrude { }
    public interface IVGEffectInnerShadow { }
    public interface IVGEffectLens { }
    public interface IVGEffectPerspective { }
    public interface IVGEffectPushPullDistortion { }
    public interface IVGEffectTextOnPath { }
    public interface IVGEffectTwisterDistortion { }
    public interface IVGEffectZipperDistortion { }
    /// <summary>
    /// IVGEffects is the interface EffectsClass implements next to IEnumerable; it declares no
    /// enumeration members, so iteration in these declarations goes through IEnumerable alone.
    /// </summary>
    public interface IVGEffects { }
    public interface IVGEllipse { }
    public interface IVGExtrudeVanishingPoint { }
    public interface IVGGMSManager { }
    public interface IVGGMSProject { }
    public interface IVGGMSProjects { }
    public interface IVGGrid { }
    public interface IVGGuide { }
    public interface IVGHatchFill { }
    public interface IVGHatchFills { }
    public interface IVGHatchLibraries { }
    public interface IVGHatchLibrary { }
    public interface IVGHatchPattern { }
    public interface IVGHatchPatterns { }
    public interface IVGImage { }
    public interface IVGImageTile { }
    public interface IVGImageTiles { }
    public interface IVGNodeRange { }
    public interface IVGNodes { }
    public interface IVGOLE { }
    public interface IVGObjectSnapPoint { }
    public interface IVGOnScreenCurve { }
    public interface IVGOnScreenHandle { }
    public interface IVGOnScreenText { }
    public interface IVGOutline { }
    public interface IVGOutlineStyle { }
    public interface IVGOutlineStyles { }
    public interface IVGPSScreenOptions { }
    public interface IVGPageSize { }
    public interface IVGPageSizes { }
    public interface IVGPages { }
    public interface IVGPalette { }
    public interface IVGPaletteManager { }
    public interface IVGPalettes { }
    public interface IVGShapes { }
    public interface IVGSnapPoint { }
    public interface IVGSnapPointRange { }
    public interface IVGSnapPoints { }
    public interface IVGSpread { }
    public interface IVGSpreads { }
    public interface IVGStructColorConversionOptions { }
    public interface IVGStructExportOptions { }
    public interface IVGStructImportOptions { }
    public interface IVGStructOpenOptions { }
    public interface IVGStructPaletteOptions { }
    public interface IVGStructPasteOptions { }
    public interface IVGStructSaveAsOptions { }
    public interface IVGStructSpaceProperties { }
    public interface IVGStyle { }
    public interface IVGStyleCharacter { }
    public interface IVGSubPath { }
    public interface IVGSubPaths { }
    public interface IVGSymbol { }
    public interface IVGSymbolDefinition { }
    public interface IVGSymbolDefinitions { }
    public interface IVGSymbolLibraries { }
    public interface IVGSymbolLibrary { }
    public interface IVGTextCharacters { }
    public interface IVGTextFrame { }
    public interface IVGTextFrames { }
    public interface IVGTextIndentLevelStyle { }
    public interface IVGTextIndentLevelStyles { }
    public interface IVGTextLines { }
    public interface IVGTextParagraphs { }
    public interface IVGTextRange { }
    public interface IVGTextRanges { }
    public interface IVGTextTabPosition { }
    public interface IVGTextTabPositions { }
    public interface IVGTextVariableAxes { }
    public interface IVGTextVariableAxis { }
    public interface IVGTextWords { }
    public interface IVGTextureFill { }
    public interface IVGTextureFillProperties { }
    public interface IVGToolShape { }
    public interface IVGToolShapeAttributes { }
    public interface Image : IVGImage { }
    public interface ImageList { }
    public interface ImageTile : IVGImageTile { }
    public interface ImageTiles : IVGImageTiles { }
    public interface Layer { }
    public interface Node { }
    public interface NodeRange : IVGNodeRange { }
    public interface Nodes : IVGNodes { }
    public interface OLE : IVGOLE { }
    public interface OnScreenCurve : IVGOnScreenCurve { }
    public interface OnScreenHandle : IVGOnScreenHandle { }
    public interface OnScreenText : IVGOnScreenText { }
    public interface Outline : IVGOutline { }
    public interface OutlineStyle : IVGOutlineStyle { }
    public interface OutlineStyles : IVGOutlineStyles { }
    public interface PDFVBASettings { }
    public interface PSScreenOptions : IVGPSScreenOptions { }
    public interface Page { }
    public interface PageSize : IVGPageSize { }
    public interface PageSizes : IVGPageSizes { }
    public interface Palette : IVGPalette { }
    public interface Palettes : IVGPalettes { }
    public interface Point { }
    public interface PointRange { }
    public interface Properties { }
    public interface Rect { }
    public interface ScreenRect { }
    public interface Segment { }
    public interface SegmentRange { }
    /// <summary>
    /// Shape is taken by CreateFrom and CopyFromShape and returned by EffectBlendClass.Split. It
    /// offers two read-only sizes and SetSize, which sets both together, so changing only the
    /// height means passing the current width, for example SetSize(shape.SizeWidth, 20).
    /// </summary>
    public interface Shape
    {
        double SizeWidth { get; }
        double SizeHeight { get; }
        void SetSize(double Width, double Height);
    }
    /// <summary>
    /// ShapeRange is what EffectClass.Separate and EffectLensClass.Ungroup return; Count and the
    /// int indexer let callers reach each shape, and Sort reorders the range.
    /// </summary>
    public interface ShapeRange
    {
        int Count { get; }
        /// <summary>
        /// The indexer is get-only, so shapes in a range cannot be replaced through it.
        /// </summary>
        Shape this[int Index] { get; }
        /// <summary>
        /// CompareExpression is a plain string, so a malformed expression is detected only when the
        /// call runs, not at compile time.
        /// </summary>
        void Sort(string CompareExpression);
    }
    public interface Shapes : IVGShapes { }
    public interface SnapPoint : IVGSnapPoint { }
    public interface SnapPointRange : IVGSnapPointRange { }
    public interface SnapPoints : IVGSnapPoints { }
    public interface Spread : IVGSpread { }
    public interface Spreads : IVGSpreads { }
    public interface StatusText { }
    public interface StructColorConversionOptions : IVGStructColorConversionOptions { }
    public interface StructExportOptions : IVGStructExportOptions { }
    public interface StructImportOptions : IVGStructImportOptions { }
    public interface StructPaletteOptions : IVGStructPaletteOptions { }
    public interface Style : IVGStyle { }
    public interface SubPath : IVGSubPath { }
    public interface SubPaths : IVGSubPaths { }
    public interface Symbol : IVGSymbol { }
    public interface SymbolDefinition : IVGSymbolDefinition { }
    public interface SymbolDefinitions : IVGSymbolDefinitions { }
    public interface SymbolLibraries : IVGSymbolLibraries { }
    public interface SymbolLibrary : IVGSymbolLibrary { }
    public interface TextCharacters : IVGTextCharacters { }
    public interface TextFrame : IVGTextFrame { }
    public interface TextIndentLevelStyle : IVGTextIndentLevelStyle { }
    public interface TextRange : IVGTextRange { }
    public interface TextRanges : IVGTextRanges { }
    public interface TextTabPosition : IVGTextTabPosition { }
    public interface TextTabPositions : IVGTextTabPositions { }
    public interface TextVariableAxes : IVGTextVariableAxes { }
    public interface TextVariableAxis : IVGTextVariableAxis { }
    public interface TextWords : IVGTextWords { }
    public interface TextureFill : IVGTextureFill { }
    public interface TextureFillProperties : IVGTextureFillProperties { }
    public interface TextureFillProperty { }
    public interface ToolShape : IVGToolShape { }
    public interface ToolShapeAttributes : IVGToolShapeAttributes { }
    public interface TraceSettings { }
    public interface TransformMatrix { }
    public interface Vector { }
    /// <summary>
    /// cdrAlignment names only cdrMixedAlignment, which as the first member has the value 0.
    /// </summary>
    public enum cdrAlignment { cdrMixedAlignment }
    public enum cdrAntiAliasingType { cdrNormalAntiAliasing, cdrSupersampling }
    /// <summary>
    /// By position, cdrColorCMYK is 0, cdrColorMixed is 1 and cdrColorRGB is 2; these numbers are
    /// what cross to the COM side.
    /// </summary>
    public enum cdrColorType { cdrColorCMYK, cdrColorMixed, cdrColorRGB }
    public enum cdrCompressionType { cdrCompressionNone }
    public enum cdrDitherType { cdrDitherNone }
    public enum cdrEdgeType { }
    public enum cdrEllipseType { }
    /// <summary>
    /// cdrEnvelopeCenter is the only member and so equals 0, which makes the default CopyMode the
    /// same value as default(cdrEnvelopeCopyMode).
    /// </summary>
    public enum cdrEnvelopeCopyMode { cdrEnvelopeCenter }
    /// <summary>
    /// cdrEnvelopePutty is likewise the only member and is 0.
    /// </summary>
    public enum cdrEnvelopeMode { cdrEnvelopePutty }
    /// <summary>
    /// cdrAllPages is 0, cdrCurrentPage is 1 and cdrSelection is 2, so an unassigned field of this
    /// type reads as cdrAllPages.
    /// </summary>
    public enum cdrExportRange { cdrAllPages, cdrCurrentPage, cdrSelection }
    /// <summary>
    /// With no named members, values read by get_LightPosition arrive as unnamed numbers, and
    /// values passed to set_LightPosition or SetLight have to be cast from int.
    /// </summary>
    public enum cdrExtrudeLightPosition { }
    public enum cdrFeatherType { }
    /// <summary>
    /// cdrVersion19 is the only member and has the value 0; the number in its name plays no part in
    /// its value.
    /// </summary>
    public enum cdrFileVersion { cdrVersion19 }
    /// <summary>
    /// cdrCDR is 0, cdrHPGL is 1 and cdrPNG is 2; a member inserted before cdrPNG would change the
    /// number sent for it.
    /// </summary>
    public enum cdrFilter { cdrCDR, cdrHPGL, cdrPNG }
    public enum cdrFittedOrientation { }
    public enum cdrFittedPlacement { }
    public enum cdrFittedQuadrant { }
    public enum cdrFittedVertPlacement { }
    public enum cdrFlipAxes { }
    public enum cdrFontLine { cdrMixedFontLine }
    public enum cdrFountainFillBlendType { }
    public enum cdrHalftoneType { cdrHalftoneSquare }
    public enum cdrImagePaletteType { }
    public enum cdrImageType { cdrRGBColorImage }
    public enum cdrImportMode { }
    public enum cdrImportTableOutline { }
    public enum cdrImportTextFormatting { }
    public enum cdrLensType { }
    public enum cdrLineSpacingType { }
    public enum cdrMergeMode { cdrMergeNormal }
    public enum cdrNodeType { }
    public enum cdrOLEType { }
    public enum cdrObjectSnapPointType { }
    public enum cdrOnScreenCurvePenStyle { }
    public enum cdrOnScreenTextAlign { cdrLeftOnScreenText }
    public enum cdrOutlineJustification { cdrOutlineJustificationUndefined }
    public enum cdrOutlineLineCaps { cdrOutlineUndefinedLineCaps }
    public enum cdrOutlineLineJoin { cdrOutlineUndefinedLineJoin }
    public enum cdrPaletteID { cdrCustom }
    public enum cdrPaletteType { }
    /// <summary>
    /// cdrVersion4P5 is 0, and as with cdrFileVersion, the digits in the name do not set the value.
    /// </summary>
    public enum cdrPaletteVersion { cdrVersion4P5 }
    public enum cdrPointType { }
    public enum cdrPositionOfPointOverShape { }
    public enum cdrReferencePoint { }
    public enum cdrRenderType { }
    public enum cdrSegmentOffsetType { cdrRelativeSegmentOffset }
    /// <summary>
    /// The six members are numbered 0 to 5 in order, so cdrCurveShape is 0, cdrNoShape is 3 and
    /// cdrTextShape is 5; a default value therefore reads as cdrCurveShape, not cdrNoShape.
    /// </summary>
    public enum cdrShapeType { cdrCurveShape, cdrEllipseShape, cdrGroupShape, cdrNoShape, cdrRectangleShape, cdrTextShape }
    public enum cdrTextChangeCase { }
    /// <summary>
    /// cdrCharSetDefault is 0 and cdrCharSetMixed is 1.
    /// </summary>
    public enum cdrTextCharSet { cdrCharSetDefault, cdrCharSetMixed }
    public enum cdrTextIndentLevelStyle { }
    public enum cdrTextLanguage { cdrLanguageNone }
    public enum cdrTextPropertySet { cdrTextPropertyAll }
    public enum cdrTextTabAlignment { cdrTextTabLeft }
    public enum cdrThumbnailSize { }
    public enum cdrTileOffsetType { }
    public enum cdrTraceType { }
    /// <summary>
    /// cdrFalse is 0 and cdrUndefined is 1.
    /// </summary>
    public enum cdrTriState { cdrFalse, cdrUndefined }
    /// <summary>
    /// cdrMillimeter is the only member, so a default cdrUnit equals cdrMillimeter.
    /// </summary>
    public enum cdrUnit { cdrMillimeter }
    /// <summary>
    /// Even without members, default(cdrVerticalAlignment) is 0, and any other value has to come
    /// from casting an integer.
    /// </summary>
    public enum cdrVerticalAlignment { }
}
