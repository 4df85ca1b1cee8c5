/*
 * Exposes the text spacing settings of a COM object as get_/set_ pairs. Each pair shares a DispId,
 * and the ids step by two from 1610743808 to 1610743818. Every accessor is an InternalCall with no
 * managed state, so a read returns the COM object's current value.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace QuasaVia
{
    /// <summary>
    /// Wrapper for the text spacing coclass. Values are floats passed straight through, and no
    /// range checking happens on the managed side.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("F315008B-2C6D-4630-B100-8F6EE502AF96")]
    public class StructSpacePropertiesClass : VGCore.IVGStructSpaceProperties, StructSpaceProperties
    {
        /// <summary>
        /// A float keeps about seven significant digits, so a double argument needs an explicit
        /// (float) cast and may be rounded. For example, 1.23456789 arrives as roughly 1.234568.
        /// </summary>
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

        /// <summary>
        /// The enum is marshaled as its underlying integer, so an undeclared value passes through
        /// unchecked.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743814)]
        public virtual extern void set_LineSpacingType([In] VGCore.cdrLineSpacingType pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743814)]
        public virtual extern VGCore.cdrLineSpacingType get_LineSpacingType();

        /// <summary>
        /// Before and after paragraph spacing use separate ids, 1610743816 and 1610743818. Keep
        /// each setter's id equal to its getter's.
        /// </summary>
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
}
