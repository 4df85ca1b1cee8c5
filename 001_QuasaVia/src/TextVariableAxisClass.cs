/*
 * Declares a COM-imported wrapper for one axis of a variable font. It exposes the axis's tag, name
 * and current value, along with the minimum, maximum and default that the application reports, and
 * only Value can be written.
 */
namespace QuasaVia
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("F31500D0-2C6D-4630-B100-8F6EE502AF96"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComImport]
    public class TextVariableAxisClass : VGCore.IVGTextVariableAxis, TextVariableAxis
    {
        /// <summary>
        /// The tag comes back as an int, not as text, so the caller has to build any readable form
        /// of it.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
        public virtual extern int get_Tag();
        /// <summary>
        /// The name arrives as a BSTR and is copied into a new managed string on each call.
        /// </summary>
        [DispId(0x60020001), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Name();
        /// <summary>
        /// Value shares DispId 0x60020002 with its setter. MinValue, MaxValue and DefaultValue are
        /// read-only, and this layer does not clamp Value between them.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020002)]
        public virtual extern double get_Value();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020002), SpecialName]
        public virtual extern void set_Value([In] double pVal);
        /// <summary>
        /// Each bound is a separate call, so reading MinValue, MaxValue and Value to check a range
        /// takes three round trips to the application.
        /// </summary>
        [SpecialName, DispId(0x60020004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern double get_MinValue();
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        public virtual extern double get_MaxValue();
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        public virtual extern double get_DefaultValue();
    }
}
