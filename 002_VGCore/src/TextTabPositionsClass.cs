/*
 * Wraps a COM collection of tab positions. Entries can be enumerated, added singly or by interval,
 * or cleared, and each call is an extern stub forwarded by dispatch id.
 */
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace VGCore
{
    /// <summary>
    /// CoClass: TextTabPositions
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("FCFD00A5-7C8C-4859-BDB7-06F555C4AAF0")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class TextTabPositionsClass :
        TextTabPositions,
        IVGTextTabPositions,
        IEnumerable
    {
        #region Methods

        /// <summary>
        /// Dispatch id -4 marks the new-enumerator member. The custom marshaler adapts the COM
        /// enumerator so that foreach yields the tab position objects.
        /// </summary>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef = typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        public virtual extern IEnumerator GetEnumerator();

        [DispId(1610743815)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Clear();

        /// <summary>
        /// Omitted arguments send cdrTextTabLeft and false. The returned TextTabPosition is the
        /// interface whose implementing class exposes Delete.
        /// </summary>
        [DispId(1610743816)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TextTabPosition Add([In] double Position, [In] cdrTextTabAlignment Alignment = cdrTextTabAlignment.cdrTextTabLeft, [In] bool Leadered = false);

        /// <summary>
        /// Uses the same defaults as Add, but returns nothing, so the positions it creates must be
        /// found afterwards by enumerating the collection.
        /// </summary>
        [DispId(1610743817)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AddEvery([In] double Position, [In] cdrTextTabAlignment Alignment = cdrTextTabAlignment.cdrTextTabLeft, [In] bool Leadered = false);

        #endregion
    }
}
