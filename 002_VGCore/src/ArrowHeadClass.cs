/*
 * Exposes two calls on a COM arrowhead object. BindToDocument takes a Document and returns an
 * ArrowHead, and CompareWith tests this arrowhead against another and returns a bool. Both are
 * extern runtime calls.
 */
namespace VGCore
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None), ComImport, Guid("FCFD0005-7C8C-4859-BDB7-06F555C4AAF0"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class ArrowHeadClass : IVGArrowHead, ArrowHead
    {
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020006)]
        public virtual extern ArrowHead BindToDocument([MarshalAs(UnmanagedType.Interface), In] Document Document);
        [DispId(0x60020007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool CompareWith([MarshalAs(UnmanagedType.Interface), In] ArrowHead ArrowHead);
    }
}
