namespace QuasaVia
{
    using System;
    using System.Collections;
    using System.Diagnostics.CodeAnalysis;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// COM class wrapper for the application's text range collection. Constructing it with new asks
    /// COM to create the object registered under this Guid, and FCanCreate marks the type as
    /// creatable. With ClassInterface None, calls made through this class go to the interfaces it
    /// lists, not to a generated class interface.
    /// </summary>
    [Guid("F31500A3-2C6D-4630-B100-8F6EE502AF96"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
    public class TextRangesClass : VGCore.IVGTextRanges, TextRanges, IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard new-enum member. The custom marshaler turns the returned
        /// IEnumVARIANT into an IEnumerator, which is what lets foreach work over this collection.
        /// Changing the DispId or dropping the marshaler breaks enumeration.
        /// </summary>
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// DispId 0 is the default value member, so late-bound callers reach this by indexing the
        /// collection directly. This layer does no range check on Index; out-of-range handling is
        /// left to the application.
        /// </summary>
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.TextRange get_Item([In] int Index);
        /// <summary>
        /// Count is read from the application on every call, so it reflects edits made since the
        /// last read.
        /// </summary>
        [DispId(0x60020002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        public virtual extern int get_Count();
        [DispId(0x60020003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.TextRange get_First();
        [DispId(0x60020004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.TextRange get_Last();
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.TextRanges Reverse();
    }
    /// <summary>
    /// DefaultMember names Position, which matches the DispId 0 accessors below. Keep the two in
    /// step, or default-member access and IDispatch access will target different members.
    /// </summary>
    [Guid("F31500A4-2C6D-4630-B100-8F6EE502AF96"), ComImport, DefaultMember("Position"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class TextTabPositionClass : VGCore.IVGTextTabPosition, TextTabPosition
    {
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        public virtual extern double get_Position();
        /// <summary>
        /// The getter and setter share one DispId, which makes them a single COM property. Changing
        /// the DispId on only one side splits the property in two.
        /// </summary>
        [SpecialName, DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_Position([In] double pVal);
        [SpecialName, DispId(0x60020002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_Index();
        /// <summary>
        /// Reads and writes one of the cdrTextTabAlignment enum values. The pair shares DispId
        /// 0x60020003.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020003), SpecialName]
        public virtual extern VGCore.cdrTextTabAlignment get_Alignment();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020003), SpecialName]
        public virtual extern void set_Alignment([In] VGCore.cdrTextTabAlignment pVal);
        [DispId(0x60020005), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_Leadered();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020005), SpecialName]
        public virtual extern void set_Leadered([In] bool pVal);
        /// <summary>
        /// Removes this tab stop from the application's document. Later calls on this wrapper
        /// depend on how the application treats a deleted stop.
        /// </summary>
        [DispId(0x60020007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Delete();
    }
    [Guid("F31500A5-2C6D-4630-B100-8F6EE502AF96"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
    public class TextTabPositionsClass : VGCore.IVGTextTabPositions, TextTabPositions, IEnumerable
    {
        /// <summary>
        /// Returns one tab stop as an interface pointer wrapped in a runtime callable wrapper.
        /// </summary>
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.TextTabPosition get_Item([In] int Index);
        [DispId(0x60020001), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_Count();
        /// <summary>
        /// New-enum member; the same marshaling rule as in TextRangesClass applies.
        /// </summary>
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        [DispId(0x60020003), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_LeaderSpacing();
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020003)]
        public virtual extern void set_LeaderSpacing([In] int pVal);
        /// <summary>
        /// The returned BSTR is copied into a managed string, and the interop layer then frees the
        /// native copy.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x60020005)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_LeaderCharacter();
        /// <summary>
        /// The managed string is converted to a BSTR for the duration of the call.
        /// </summary>
        [SpecialName, DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_LeaderCharacter([MarshalAs(UnmanagedType.BStr), In] string pVal);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020007)]
        public virtual extern void Clear();
        /// <summary>
        /// default(cdrTextTabAlignment) is the enum member with value 0. The default values are
        /// compiled into each caller, so changing them here has no effect on callers that were
        /// already built until they are recompiled.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020008)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.TextTabPosition Add([In] double Position, [In] VGCore.cdrTextTabAlignment Alignment = default(VGCore.cdrTextTabAlignment), [In] bool Leadered = false);
        /// <summary>
        /// Takes the same arguments as Add but returns nothing, so no handle to the stops it
        /// creates comes back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020009)]
        public virtual extern void AddEvery([In] double Position, [In] VGCore.cdrTextTabAlignment Alignment = default(VGCore.cdrTextTabAlignment), [In] bool Leadered = false);
    }
    /// <summary>
    /// COM class wrapper for the variable font axes of a text object. It offers indexing, Count and
    /// foreach only, with no members to add or remove axes.
    /// </summary>
    [Guid("F31500CF-2C6D-4630-B100-8F6EE502AF96"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComImport]
    public class TextVariableAxesClass : VGCore.IVGTextVariableAxes, TextVariableAxes, IEnumerable
    {
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.TextVariableAxis get_Item([In] int Index);
        [DispId(0x60020002), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_Count();
    }
    [Guid("F31500D0-2C6D-4630-B100-8F6EE502AF96"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComImport]
    public class TextVariableAxisClass : VGCore.IVGTextVariableAxis, TextVariableAxis
    {
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
        public virtual extern int get_Tag();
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
        [SpecialName, DispId(0x60020004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern double get_MinValue();
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        public virtual extern double get_MaxValue();
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        public virtual extern double get_DefaultValue();
    }
    /// <summary>
    /// COM class wrapper for the words of a text object. Its items are TextRange objects, not a
    /// separate word type.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), Guid("F31500A9-2C6D-4630-B100-8F6EE502AF96"), ComImport]
    public class TextWordsClass : VGCore.IVGTextWords, TextWords, IEnumerable
    {
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// Count is optional with a default of 1, so C# callers who pass only Index ask for a range
        /// of one word. Late-bound callers receive the same default through the type library
        /// metadata.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.TextRange get_Item([In] int Index, [Optional, DefaultParameterValue(1), In] int Count);
        [DispId(0x60020002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        public virtual extern int get_Count();
        /// <summary>
        /// Returns every word as a single TextRange.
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
    /// <summary>
    /// COM class wrapper for a texture fill. Every settable property below is a get/set pair that
    /// shares one DispId.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport, Guid("F31500A6-2C6D-4630-B100-8F6EE502AF96")]
    public class TextureFillClass : VGCore.IVGTextureFill, TextureFill
    {
        /// <summary>
        /// OriginX and OriginY are doubles, while TileOffset and Resolution are ints, so fractional
        /// values written to those int members are lost in the conversion.
        /// </summary>
        [DispId(0x60020000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        public virtual extern double get_OriginX();
        [DispId(0x60020000), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_OriginX([In] double pVal);
        [DispId(0x60020002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        public virtual extern double get_OriginY();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x60020002)]
        public virtual extern void set_OriginY([In] double pVal);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020004)]
        public virtual extern double get_TileWidth();
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020004)]
        public virtual extern void set_TileWidth([In] double pVal);
        [DispId(0x60020006), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern double get_TileHeight();
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        public virtual extern void set_TileHeight([In] double pVal);
        [SpecialName, DispId(0x60020008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern VGCore.cdrTileOffsetType get_TileOffsetType();
        [DispId(0x60020008), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_TileOffsetType([In] VGCore.cdrTileOffsetType pVal);
        [SpecialName, DispId(0x6002000a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_TileOffset();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x6002000a)]
        public virtual extern void set_TileOffset([In] int pVal);
        [DispId(0x6002000c), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern double get_SkewAngle();
        [DispId(0x6002000c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        public virtual extern void set_SkewAngle([In] double pVal);
        [DispId(0x6002000e), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern double get_RotationAngle();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x6002000e)]
        public virtual extern void set_RotationAngle([In] double pVal);
        [SpecialName, DispId(0x60020010), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_TransformWithShape();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x60020010)]
        public virtual extern void set_TransformWithShape([In] bool pVal);
        [DispId(0x60020012), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_Resolution();
        [DispId(0x60020012), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_Resolution([In] int pVal);
        [SpecialName, DispId(0x60020014), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_MaximumTileWidth();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x60020014)]
        public virtual extern void set_MaximumTileWidth([In] int pVal);
        /// <summary>
        /// LibraryName, TextureName and StyleName are read-only here. Select is the member that
        /// changes which texture the fill uses.
        /// </summary>
        [DispId(0x60020016), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_LibraryName();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020017), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TextureName();
        [DispId(0x60020018), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_StyleName();
        /// <summary>
        /// Library is marked Optional without a default value, so C# callers may leave it out.
        /// </summary>
        [DispId(0x60020019), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Select([MarshalAs(UnmanagedType.BStr), In] string Texture, [MarshalAs(UnmanagedType.BStr), In, Optional] string Library);
        /// <summary>
        /// The array is marshaled as a SAFEARRAY of VARIANTs and passed by reference. The array the
        /// caller holds after the call may therefore be one the application wrote back.
        /// </summary>
        [DispId(0x6002001a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetProperties([In] ref object[] SettingArray);
        /// <summary>
        /// MirrorFill, MirrorFillX and MirrorFillY each have their own DispId. Setting one is a
        /// separate COM call from setting the others.
        /// </summary>
        [DispId(0x6002001b), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_MirrorFill();
        [SpecialName, DispId(0x6002001b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_MirrorFill([In] bool pVal);
        /// <summary>
        /// Returns the fill's property collection as an interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002001d), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.TextureFillProperties get_Properties();
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002001e)]
        public virtual extern bool get_MirrorFillX();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002001e), SpecialName]
        public virtual extern void set_MirrorFillX([In] bool pVal);
        [DispId(0x60020020), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_MirrorFillY();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020020), SpecialName]
        public virtual extern void set_MirrorFillY([In] bool pVal);
    }
    /// <summary>
    /// COM class wrapper for the list of texture fill properties. It offers Count, a lookup indexer
    /// and foreach.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport, Guid("F31500A7-2C6D-4630-B100-8F6EE502AF96"), ClassInterface(ClassInterfaceType.None)]
    public class TextureFillPropertiesClass : VGCore.IVGTextureFillProperties, TextureFillProperties, IEnumerable
    {
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
        public virtual extern int get_Count();
        /// <summary>
        /// IndexOrName is marshaled as a VARIANT, so any value a VARIANT can hold is passed through
        /// unchanged. Which kinds of value the application accepts is decided on its side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.TextureFillProperty get_Item([MarshalAs(UnmanagedType.Struct), In] object IndexOrName);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
    }
}
