/*
 * Wraps the palette options COM object as a creatable class whose members are all extern get_/set_
 * pairs, which the runtime forwards to that object. Eight integer settings, two enum settings, a
 * bool ColorSensitive and an object Palette are each exposed as a read-write property. Each setter
 * and getter share a DispId, and the ids step by two from 1610743808 for NumColors to 1610743830
 * for Palette. No value is cached in managed code, so any validation of the settings happens in
 * the COM object.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace QuasaVia
{
    /// <summary>
    /// Runtime-callable wrapper for the application's palette options coclass. Creating it with new
    /// creates the COM object named by this Guid, so the Guid must match the registered coclass.
    /// FCanCreate marks the class as creatable, and ClassInterfaceType.None means no class
    /// interface is generated, so callers reach members only through the implemented interfaces.
    /// </summary>
    [ComImport]
    [Guid("F3150088-2C6D-4630-B100-8F6EE502AF96")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class StructPaletteOptionsClass : VGCore.IVGStructPaletteOptions, StructPaletteOptions
    {
        /// <summary>
        /// Setters come before getters throughout this class, the reverse of the other wrappers;
        /// each pair still shares one DispId, here 1610743808 for NumColors.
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

        /// <summary>
        /// DitherType and PaletteType take VGCore enums that cross as their underlying integers; a
        /// cast value outside the enum is passed on unchecked.
        /// </summary>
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

        /// <summary>
        /// ToleranceA and ToleranceB are two separate integers at 1610743822 and 1610743824;
        /// nothing here relates one to the other.
        /// </summary>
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
        /// ColorSensitive, at 1610743826, is the only bool in this class.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743826)]
        public virtual extern void set_ColorSensitive([In] bool pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743826)]
        public virtual extern bool get_ColorSensitive();

        /// <summary>
        /// TargetColor is passed as a plain int; this wrapper neither builds nor interprets it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743828)]
        public virtual extern void set_TargetColor([In] int pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743828)]
        public virtual extern int get_TargetColor();

        /// <summary>
        /// UnmanagedType.Struct marshals the object as a COM VARIANT, so any value a VARIANT can
        /// carry is passed through and the COM object decides whether it is a valid palette.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743830)]
        public virtual extern void set_Palette([In][MarshalAs(UnmanagedType.Struct)] object pVal);

        /// <summary>
        /// The returned VARIANT is turned back into a managed object whose runtime type depends on
        /// what the COM object puts in it, so callers need to check the type before casting.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743830)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_Palette();
    }
}
