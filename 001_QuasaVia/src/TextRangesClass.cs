/*
 * Wraps a COM collection of VGCore.TextRange items, with every member an extern runtime call
 * forwarded to the wrapped object, so the class holds no state of its own. Items are read by
 * index, counted, taken from either end, enumerated with foreach, or returned as a
 * VGCore.TextRanges through Reverse.
 */
namespace QuasaVia
{
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("F31500A3-2C6D-4630-B100-8F6EE502AF96"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
    public class TextRangesClass : VGCore.IVGTextRanges, TextRanges, IEnumerable
    {
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// Unlike TextLinesClass and TextWordsClass, get_Item here takes only an index and has no
        /// Count parameter, so each call returns one range.
        /// </summary>
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.TextRange get_Item([In] int Index);
        [DispId(0x60020002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        public virtual extern int get_Count();
        [DispId(0x60020003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.TextRange get_First();
        [DispId(0x60020004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.TextRange get_Last();
        /// <summary>
        /// Reverse has no SpecialName flag, so it is an ordinary method rather than a property
        /// getter, and its return type is the VGCore.TextRanges interface.
        /// </summary>
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.TextRanges Reverse();
    }
}
