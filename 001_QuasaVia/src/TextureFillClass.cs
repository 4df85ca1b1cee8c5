/*
 * Declares a COM-imported wrapper through which managed code reads and changes a texture fill held
 * by the application. Every member is an extern InternalCall method forwarded to the COM object,
 * and the class declares no fields, so each read goes back to the application. Placement, tiling
 * and mirroring are plain property pairs. The texture itself is chosen with Select, SetProperties
 * passes an array of values, and get_Properties returns a separate properties object.
 */
namespace QuasaVia
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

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
        /// <summary>
        /// Each setter is its own COM call. Moving the origin by setting OriginX and then OriginY
        /// therefore leaves the fill with the new X and the old Y between the two calls.
        /// </summary>
        [DispId(0x60020000), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_OriginX([In] double pVal);
        /// <summary>
        /// IDispatch callers reach members by DispId, so these values must match the application's
        /// type library. Read/write pairs here advance by two and read-only members advance by one.
        /// </summary>
        [DispId(0x60020002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        public virtual extern double get_OriginY();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x60020002)]
        public virtual extern void set_OriginY([In] double pVal);
        /// <summary>
        /// TileWidth is a double while MaximumTileWidth is an int, and this layer does not compare
        /// the two when either one is set.
        /// </summary>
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
        /// <summary>
        /// The enum crosses as its underlying integer, and nothing here checks that it names a
        /// defined member. A cast such as (VGCore.cdrTileOffsetType)99 is passed on as 99.
        /// </summary>
        [DispId(0x60020008), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_TileOffsetType([In] VGCore.cdrTileOffsetType pVal);
        [SpecialName, DispId(0x6002000a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_TileOffset();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x6002000a)]
        public virtual extern void set_TileOffset([In] int pVal);
        /// <summary>
        /// Angles are passed as raw doubles. The application decides the unit and whether a value
        /// such as 370 is treated like 10.
        /// </summary>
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
        /// <summary>
        /// Resolution and MaximumTileWidth are ints. A value such as 300.7 must be converted by the
        /// caller before the call, and C# requires an explicit cast for that conversion.
        /// </summary>
        [DispId(0x60020012), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_Resolution();
        [DispId(0x60020012), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_Resolution([In] int pVal);
        /// <summary>
        /// MaximumTileWidth is set in a separate call from TileWidth, so the caller decides the
        /// order in which the two are written.
        /// </summary>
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
        /// <summary>
        /// Each name getter copies a BSTR into a new managed string. Two reads of the same name
        /// give equal but separate string objects.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020017), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TextureName();
        /// <summary>
        /// Select takes only a texture and a library, and there is no StyleName setter here, so
        /// this wrapper offers no way to set the style name directly.
        /// </summary>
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
        /// <summary>
        /// The application decides whether setting MirrorFill also changes MirrorFillX or
        /// MirrorFillY. Read each one back rather than assuming they follow one another.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002001e)]
        public virtual extern bool get_MirrorFillX();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002001e), SpecialName]
        public virtual extern void set_MirrorFillX([In] bool pVal);
        [DispId(0x60020020), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_MirrorFillY();
        /// <summary>
        /// MirrorFillY's DispId 0x60020020 follows the MirrorFillX pair at 0x6002001e. This keeps
        /// the step of two used by read/write pairs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020020), SpecialName]
        public virtual extern void set_MirrorFillY([In] bool pVal);
    }
}
