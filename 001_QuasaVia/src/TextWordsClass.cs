/*
 * Wraps the COM collection behind VGCore.IVGTextWords, handing items out as VGCore.TextRange
 * values. It has the same members and dispatch ids as TextLinesClass: it counts items, fetches one
 * or more by index, gives All, First and Last ranges, and enumerates with foreach. Each member is
 * an extern runtime call to the wrapped object.
 */
namespace QuasaVia
{
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), Guid("F31500A9-2C6D-4630-B100-8F6EE502AF96"), ComImport]
    public class TextWordsClass : VGCore.IVGTextWords, TextWords, IEnumerable
    {
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// Count is optional with a default of 1, so get_Item(2) sends Index 2 and Count 1; pass
        /// Count explicitly to send another value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.TextRange get_Item([In] int Index, [Optional, DefaultParameterValue(1), In] int Count);
        [DispId(0x60020002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        public virtual extern int get_Count();
        /// <summary>
        /// get_All, get_First and get_Last all return a VGCore.TextRange, the same type get_Item
        /// returns, so results from any of them can be handled alike.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020003), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.TextRange get_All();
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020004)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.TextRange get_First();
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.TextRange get_Last();
    }
}
