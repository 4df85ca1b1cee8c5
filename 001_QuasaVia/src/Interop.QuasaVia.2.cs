using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace QuasaVia
{
    /// <summary>
    /// Runtime-callable wrapper for the application's palette options coclass. Creating it with new
    /// creates the COM object named by this Guid, so the Guid must match the registered coclass.
    /// TypeLibType 2 marks the class as creatable, and ClassInterface 0 means no class interface is
    /// generated, so callers reach members only through the implemented interfaces.
    /// </summary>
    [ComImport]
    [Guid("F3150088-2C6D-4630-B100-8F6EE502AF96")]
    [TypeLibType((short)2)]
    [ClassInterface((short)0)]
    public class StructPaletteOptionsClass : VGCore.IVGStructPaletteOptions, StructPaletteOptions
    {
        /// <summary>
        /// Each get_/set_ pair is one COM property. SpecialName marks the methods as accessors, and
        /// both halves carry the same DispId. Late-bound callers find the property by that id, so
        /// changing one half without the other splits the property.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743808)]
        public virtual extern void set_NumColors([In] int pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743808)]
        public virtual extern int get_NumColors();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743810)]
        public virtual extern void set_DitherIntensity([In] int pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743810)]
        public virtual extern int get_DitherIntensity();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743812)]
        public virtual extern void set_Smoothing([In] int pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743812)]
        public virtual extern int get_Smoothing();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743814)]
        public virtual extern void set_DitherType([In] VGCore.cdrDitherType pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743814)]
        public virtual extern VGCore.cdrDitherType get_DitherType();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743816)]
        public virtual extern void set_PaletteType([In] VGCore.cdrImagePaletteType pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743816)]
        public virtual extern VGCore.cdrImagePaletteType get_PaletteType();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743818)]
        public virtual extern void set_Importance([In] int pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743818)]
        public virtual extern int get_Importance();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743820)]
        public virtual extern void set_Lightness([In] int pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743820)]
        public virtual extern int get_Lightness();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743822)]
        public virtual extern void set_ToleranceA([In] int pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743822)]
        public virtual extern int get_ToleranceA();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743824)]
        public virtual extern void set_ToleranceB([In] int pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743824)]
        public virtual extern int get_ToleranceB();

        /// <summary>
        /// In COM interop a bool marshals by default as VARIANT_BOOL, not as a 4-byte Win32 BOOL.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743826)]
        public virtual extern void set_ColorSensitive([In] bool pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743826)]
        public virtual extern bool get_ColorSensitive();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743828)]
        public virtual extern void set_TargetColor([In] int pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743828)]
        public virtual extern int get_TargetColor();

        /// <summary>
        /// MarshalAs Struct passes the value as a VARIANT. Only types that convert to a VARIANT can
        /// be set, and the getter hands back whatever VARIANT the object holds, boxed as object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743830)]
        public virtual extern void set_Palette([In][MarshalAs(UnmanagedType.Struct)] object pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743830)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_Palette();
    }
    /// <summary>
    /// Wrapper for the paste options coclass. It exposes only one getter, so ColorConversionOptions
    /// is read-only from managed code.
    /// </summary>
    [ComImport]
    [ClassInterface((short)0)]
    [Guid("F3150089-2C6D-4630-B100-8F6EE502AF96")]
    [TypeLibType((short)2)]
    public class StructPasteOptionsClass : VGCore.IVGStructPasteOptions, StructPasteOptions
    {
        /// <summary>
        /// The interface pointer is wrapped in a runtime-callable wrapper. Settings go through the
        /// returned object, not through a setter on this class.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743808)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.StructColorConversionOptions get_ColorConversionOptions();
    }
    /// <summary>
    /// Wrapper for the save-as/export options coclass. Like every extern here, a failing HRESULT
    /// from a call surfaces as a COMException rather than a return value.
    /// </summary>
    [ComImport]
    [ClassInterface((short)0)]
    [Guid("F315008A-2C6D-4630-B100-8F6EE502AF96")]
    [TypeLibType((short)2)]
    public class StructSaveAsOptionsClass : VGCore.IVGStructSaveAsOptions, StructSaveAsOptions
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743808)]
        public virtual extern void set_Filter([In] VGCore.cdrFilter pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743808)]
        public virtual extern VGCore.cdrFilter get_Filter();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743810)]
        public virtual extern void set_Version([In] VGCore.cdrFileVersion pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743810)]
        public virtual extern VGCore.cdrFileVersion get_Version();

        /// <summary>
        /// TypeLibFunc 64 is the hidden flag. The property stays callable but is kept out of object
        /// browsers and IntelliSense built from the type library.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743812)]
        [TypeLibFunc((short)64)]
        public virtual extern void set_ThumbnailSize([In] VGCore.cdrThumbnailSize pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743812)]
        [TypeLibFunc((short)64)]
        public virtual extern VGCore.cdrThumbnailSize get_ThumbnailSize();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743814)]
        public virtual extern void set_Range([In] VGCore.cdrExportRange pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743814)]
        public virtual extern VGCore.cdrExportRange get_Range();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743816)]
        public virtual extern void set_Overwrite([In] bool pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743816)]
        public virtual extern bool get_Overwrite();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743818)]
        public virtual extern void set_EmbedICCProfile([In] bool pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743818)]
        public virtual extern bool get_EmbedICCProfile();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743820)]
        public virtual extern void set_EmbedVBAProject([In] bool pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743820)]
        public virtual extern bool get_EmbedVBAProject();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743822)]
        public virtual extern void set_IncludeCMXData([In] bool pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743822)]
        public virtual extern bool get_IncludeCMXData();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743824)]
        public virtual extern void set_KeepAppearance([In] bool pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743824)]
        public virtual extern bool get_KeepAppearance();
    }
    /// <summary>
    /// Wrapper for the text spacing coclass. Values are floats passed straight through, and no
    /// range checking happens on the managed side.
    /// </summary>
    [ComImport]
    [TypeLibType((short)2)]
    [ClassInterface((short)0)]
    [Guid("F315008B-2C6D-4630-B100-8F6EE502AF96")]
    public class StructSpacePropertiesClass : VGCore.IVGStructSpaceProperties, StructSpaceProperties
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743808)]
        public virtual extern void set_CharacterSpacing([In] float pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743808)]
        public virtual extern float get_CharacterSpacing();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743810)]
        public virtual extern void set_WordSpacing([In] float pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743810)]
        public virtual extern float get_WordSpacing();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743812)]
        public virtual extern void set_LineSpacing([In] float pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743812)]
        public virtual extern float get_LineSpacing();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743814)]
        public virtual extern void set_LineSpacingType([In] VGCore.cdrLineSpacingType pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743814)]
        public virtual extern VGCore.cdrLineSpacingType get_LineSpacingType();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743816)]
        public virtual extern void set_BeforeParagraphSpacing([In] float pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743816)]
        public virtual extern float get_BeforeParagraphSpacing();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743818)]
        public virtual extern void set_AfterParagraphSpacing([In] float pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743818)]
        public virtual extern float get_AfterParagraphSpacing();
    }
    /// <summary>
    /// Wrapper for the character style coclass. Its only member returns the underlying Style, so it
    /// has nothing to set directly.
    /// </summary>
    [ComImport]
    [Guid("F315008D-2C6D-4630-B100-8F6EE502AF96")]
    [TypeLibType((short)2)]
    [ClassInterface((short)0)]
    public class StyleCharacterClass : VGCore.IVGStyleCharacter, StyleCharacter
    {
        /// <summary>
        /// Read-only accessor. The returned Style is itself a COM object wrapped in a
        /// runtime-callable wrapper.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743808)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.Style get_Style();
    }
}
