/*
 * Wraps a COM class for an arrowhead. Every member is an extern whose body the runtime supplies,
 * forwarding the call to the COM object created from the class Guid, so no state is kept on the
 * managed side. Only Name can be set. Objects come back as runtime-callable wrappers around
 * interface pointers.
 */
namespace QuasaVia
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using VGCore;

    /// <summary>
    /// ComImport and the Guid make new ArrowHeadClass() create the COM object registered under that
    /// class id. ClassInterface None stops the runtime from generating an extra class interface, so
    /// the class exposes only the interfaces it lists. FCanCreate marks the type as creatable.
    /// </summary>
    [ComImport, Guid("F3150005-2C6D-4630-B100-8F6EE502AF96"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
    public class ArrowHeadClass : IVGArrowHead, ArrowHead
    {
        [DispId(0x60020000)]
        public virtual extern int Index
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
            get;
        }
        [DispId(0x60020001)]
        public virtual extern VGCore.Curve Curve
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020001)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        /// <summary>
        /// BaseOutlineScale, CenterX, CenterY and LineOffset are read-only doubles. Each has only a
        /// getter, so their ids rise by one at a time.
        /// </summary>
        [DispId(0x60020002)]
        public virtual extern double BaseOutlineScale
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020002)]
            get;
        }
        [DispId(0x60020003)]
        public virtual extern double CenterX
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020003)]
            get;
        }
        [DispId(0x60020004)]
        public virtual extern double CenterY
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020004)]
            get;
        }
        [DispId(0x60020005)]
        public virtual extern double LineOffset
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020005)]
            get;
        }
        /// <summary>
        /// The Document argument and the ArrowHead result both cross as COM interface pointers, and
        /// the result reaches the caller as a runtime wrapper.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern VGCore.ArrowHead BindToDocument([MarshalAs(UnmanagedType.Interface), In] VGCore.Document Document);
        /// <summary>
        /// CompareWith passes the other ArrowHead in as an interface pointer and gets a bool back;
        /// the comparison itself runs inside the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020007)]
        public virtual extern bool CompareWith([MarshalAs(UnmanagedType.Interface), In] VGCore.ArrowHead ArrowHead);
        /// <summary>
        /// Name is marshaled as a BSTR both ways: the getter returns a managed string and the
        /// setter hands one across.
        /// </summary>
        [DispId(0x60020008)]
        public virtual extern string Name
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020008)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020008)]
            [param: MarshalAs(UnmanagedType.BStr), In]
            set;
        }
        /// <summary>
        /// A property with both a getter and a setter takes two slots in the id sequence, which is
        /// why 0x60020009 is absent after Name. The same skip repeats after each settable property
        /// in these wrappers.
        /// </summary>
        [DispId(0x6002000a)]
        public virtual extern string DisplayName
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000a)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
    }
}
