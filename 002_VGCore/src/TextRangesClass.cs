/*
 * Wraps a COM collection of text ranges. Its enumerator lets foreach walk the ranges, and Reverse
 * produces a further collection of the same interface type.
 */
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace VGCore
{
    /// <summary>
    /// CoClass: TextRanges
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("FCFD00A3-7C8C-4859-BDB7-06F555C4AAF0")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class TextRangesClass :
        TextRanges,
        IVGTextRanges,
        IEnumerable
    {
        #region Methods

        /// <summary>
        /// Dispatch id -4 is the standard COM new-enumerator id. The custom marshaler turns the
        /// returned IEnumVARIANT into an IEnumerator, which is what makes the class usable with
        /// foreach.
        /// </summary>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef = typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        public virtual extern IEnumerator GetEnumerator();

        /// <summary>
        /// Returns another TextRanges interface, which can itself be enumerated or reversed again.
        /// </summary>
        [DispId(1610743813)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TextRanges Reverse();

        #endregion
    }
}
