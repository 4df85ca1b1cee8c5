/*
 * Wraps a COM collection of tab stops. Callers count and index VGCore.TextTabPosition items,
 * enumerate them with foreach, and read or set LeaderSpacing and LeaderCharacter for the whole
 * collection. Clear empties it, and Add or AddEvery create stops from a position, an alignment and
 * a leader flag. Every member is an extern runtime call, so changes made here act directly on the
 * wrapped object.
 */
namespace QuasaVia
{
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("F31500A5-2C6D-4630-B100-8F6EE502AF96"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
    public class TextTabPositionsClass : VGCore.IVGTextTabPositions, TextTabPositions, IEnumerable
    {
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.TextTabPosition get_Item([In] int Index);
        [DispId(0x60020001), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_Count();
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// LeaderSpacing is an int, while the tab Position values passed to Add and AddEvery are
        /// double.
        /// </summary>
        [DispId(0x60020003), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_LeaderSpacing();
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020003)]
        public virtual extern void set_LeaderSpacing([In] int pVal);
        /// <summary>
        /// LeaderCharacter travels both ways as a COM BSTR, so the managed string is converted on
        /// every get and set.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x60020005)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_LeaderCharacter();
        [SpecialName, DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_LeaderCharacter([MarshalAs(UnmanagedType.BStr), In] string pVal);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020007)]
        public virtual extern void Clear();
        /// <summary>
        /// Alignment defaults to default(VGCore.cdrTextTabAlignment), the enum's zero value, and
        /// Leadered defaults to false, so Add(30.0) sends Position 30.0, the zero alignment and no
        /// leader. Add returns a VGCore.TextTabPosition, while AddEvery takes the same three
        /// arguments and returns void.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020008)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.TextTabPosition Add([In] double Position, [In] VGCore.cdrTextTabAlignment Alignment = default(VGCore.cdrTextTabAlignment), [In] bool Leadered = false);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020009)]
        public virtual extern void AddEvery([In] double Position, [In] VGCore.cdrTextTabAlignment Alignment = default(VGCore.cdrTextTabAlignment), [In] bool Leadered = false);
    }
}
