/*
 * Exposes a COM collection of arrowheads through an indexer, a count, enumeration, and Add, Remove
 * and Replace. Each member is an extern that the runtime forwards to the COM object named by the
 * class Guid. Items pass in and out as ArrowHead interface wrappers, the interface ArrowHeadClass
 * implements.
 */
namespace QuasaVia
{
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using VGCore;

    [ClassInterface(ClassInterfaceType.None), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("F3150007-2C6D-4630-B100-8F6EE502AF96")]
    public class ArrowHeadsClass : IVGArrowHeads, ArrowHeads, IEnumerable
    {
        [DispId(0x60020000)]
        public virtual extern VGCore.Application Application
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        /// <summary>
        /// Application and Parent are both typed VGCore.Application but have separate ids, so each
        /// read is its own call to the COM object.
        /// </summary>
        [DispId(0x60020001)]
        public virtual extern VGCore.Application Parent
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020001)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Id 0 marks the indexer as the default member, so a late-bound caller can reach it
        /// without naming it.
        /// </summary>
        [DispId(0)]
        public virtual extern VGCore.ArrowHead this[[In] int Index]
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        /// <summary>
        /// Id -4 is the standard new-enumerator id. The custom marshaler turns the IEnumVARIANT
        /// that COM returns into an IEnumerator, which lets foreach walk the collection through
        /// IEnumerable.
        /// </summary>
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4)]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// Count is read-only. Among the members declared here, only Add, Remove and Replace change
        /// the collection.
        /// </summary>
        [DispId(0x60020004)]
        public virtual extern int Count
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020004)]
            get;
        }
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020005)]
        public virtual extern void Remove([In] int Index);
        /// <summary>
        /// Add and Replace each take an ArrowHead in and return one, both marshaled as interface
        /// pointers.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020006)]
        public virtual extern VGCore.ArrowHead Add([MarshalAs(UnmanagedType.Interface), In] VGCore.ArrowHead ArrowHead);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020007)]
        public virtual extern VGCore.ArrowHead Replace([In] int Index, [MarshalAs(UnmanagedType.Interface), In] VGCore.ArrowHead ArrowHead);
    }
}
