/*
 * Declares empty interfaces in the QuasaVia namespace, most of them extending one VGCore interface
 * and inheriting its members unchanged. None adds members of its own. The wrapper classes, such as
 * StructImportOptionsClass, implement both the VGCore interface and the matching interface here,
 * so an instance can be held under either type.
 */
namespace QuasaVia
{
    public interface BBoxSnapPoint : VGCore.IVGBBoxSnapPoint { }
    public interface EffectPerspective : VGCore.IVGEffectPerspective { }
    public interface EffectPushPullDistortion : VGCore.IVGEffectPushPullDistortion { }
    public interface Image : VGCore.IVGImage { }
    public interface ImageTile : VGCore.IVGImageTile { }
    public interface ImageTiles : VGCore.IVGImageTiles { }
    /// <summary>
    /// ImportFilter extends no VGCore interface, so a reference typed as ImportFilter exposes no
    /// members at all.
    /// </summary>
    public interface ImportFilter { }
    public interface PageSize : VGCore.IVGPageSize { }
    public interface PageSizes : VGCore.IVGPageSizes { }
    public interface Pages : VGCore.IVGPages { }
    public interface Palette : VGCore.IVGPalette { }
    public interface PaletteManager : VGCore.IVGPaletteManager { }
    public interface Palettes : VGCore.IVGPalettes { }
    public interface StructImportOptions : VGCore.IVGStructImportOptions { }
    /// <summary>
    /// StructImportResampleOptions also has no base interface. StructImportResampleOptionsClass
    /// implements it alongside VGCore.IStructImportResampleOptions, so its accessors are reached
    /// through that VGCore interface or the class itself, not through this one.
    /// </summary>
    public interface StructImportResampleOptions { }
    public interface StructOpenOptions : VGCore.IVGStructOpenOptions { }
    public interface StructPaletteOptions : VGCore.IVGStructPaletteOptions { }
    public interface StructPasteOptions : VGCore.IVGStructPasteOptions { }
    public interface StructSaveAsOptions : VGCore.IVGStructSaveAsOptions { }
    public interface StructSpaceProperties : VGCore.IVGStructSpaceProperties { }
    public interface StyleCharacter : VGCore.IVGStyleCharacter { }
    public interface TextFrame : VGCore.IVGTextFrame { }
    public interface TextFrames : VGCore.IVGTextFrames { }
    public interface TextIndentLevelStyle : VGCore.IVGTextIndentLevelStyle { }
    public interface TextIndentLevelStyles : VGCore.IVGTextIndentLevelStyles { }
    public interface TextLines : VGCore.IVGTextLines { }
    public interface TextParagraphs : VGCore.IVGTextParagraphs { }
    public interface TextRanges : VGCore.IVGTextRanges { }
    public interface TextTabPosition : VGCore.IVGTextTabPosition { }
    public interface TextTabPositions : VGCore.IVGTextTabPositions { }
    public interface TextVariableAxes : VGCore.IVGTextVariableAxes { }
    public interface TextVariableAxis : VGCore.IVGTextVariableAxis { }
    public interface TextWords : VGCore.IVGTextWords { }
    public interface TextureFill : VGCore.IVGTextureFill { }
    public interface TextureFillProperties : VGCore.IVGTextureFillProperties { }
}
