/*
 * Wraps a COM collection of ArrowHead objects. foreach walks it through GetEnumerator, Add passes
 * an arrowhead in and returns an ArrowHead, Replace targets an int index with a new arrowhead, and
 * Remove takes only an index. Each member is an extern runtime call that acts on the wrapped
 * collection.
 */
namespace VGCore
{
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport, Guid("FCFD0007-7C8C-4859-BDB7-06F555C4AAF0")]
    public class ArrowHeadsClass : IVGArrowHeads, ArrowHeads, IEnumerable
    {
        /// <summary>
        /// Dispatch id -4, paired with the enumerator marshaler, is what makes foreach over this
        /// class work.
        /// </summary>
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern IEnumerator GetEnumerator();

        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020006)]
        public virtual extern ArrowHead Add([MarshalAs(UnmanagedType.Interface), In] ArrowHead ArrowHead);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern ArrowHead Replace([In] int Index, [MarshalAs(UnmanagedType.Interface), In] ArrowHead ArrowHead);
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Remove([In] int Index);
    }
}
