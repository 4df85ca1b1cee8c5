/*
 * Wraps an arrowhead options object held by the application. Every property read or write and
 * every method call here becomes one COM call, and the class keeps no values of its own. Setting
 * several options therefore costs one round trip per value. GetCopy and CopyAssign pass options
 * objects as interface pointers, so values move between instances inside the application, not
 * through managed fields.
 */
namespace QuasaVia
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using VGCore;

    /// <summary>
    /// ClassInterfaceType.None generates no class interface, so callers reach these members only
    /// through IVGArrowHeadOptions and ArrowHeadOptions.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComImport, Guid("F3150006-2C6D-4630-B100-8F6EE502AF96")]
    public class ArrowHeadOptionsClass : IVGArrowHeadOptions, ArrowHeadOptions
    {
        /// <summary>
        /// Length and Width are doubles with no range check in this layer. A zero or negative value
        /// reaches the application unchanged, and a rejection comes back as an exception rather
        /// than a clamped value.
        /// </summary>
        [DispId(0x60020000)]
        public virtual extern double Length
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
            get;
            // The In-only value travels one way, so a setter reports nothing back. Reading the
            // property again is the only way to see what the application stored.
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
            [param: In]
            set;
        }
        [DispId(0x60020002)]
        public virtual extern double Width
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020002)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020002)]
            [param: In]
            set;
        }
        /// <summary>
        /// This class has no combined offset setter, so changing both offsets takes two calls.
        /// Between those calls the arrowhead holds the new X with the old Y.
        /// </summary>
        [DispId(0x60020004)]
        public virtual extern double OffsetX
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020004)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020004)]
            [param: In]
            set;
        }
        [DispId(0x60020006)]
        public virtual extern double OffsetY
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020006)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020006)]
            [param: In]
            set;
        }
        [DispId(0x60020008)]
        public virtual extern bool FlipHorizontal
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020008)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020008)]
            [param: In]
            set;
        }
        [DispId(0x6002000a)]
        public virtual extern bool FlipVertical
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000a)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000a)]
            [param: In]
            set;
        }
        /// <summary>
        /// The enum is passed as its underlying integer value, so the application receives whatever
        /// number the cdrFlipAxes member holds.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000c)]
        public virtual extern void Flip([In] VGCore.cdrFlipAxes Axes);
        /// <summary>
        /// RotationAngle is passed as a raw double, and any units or normalisation are applied by
        /// the application, not here.
        /// </summary>
        [DispId(0x6002000d)]
        public virtual extern double RotationAngle
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000d)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000d)]
            [param: In]
            set;
        }
        /// <summary>
        /// Source crosses as an interface pointer in one direction only. A null reference is sent
        /// as a null pointer, and the application decides how to fail.
        /// </summary>
        [DispId(0x6002000f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CopyAssign([MarshalAs(UnmanagedType.Interface), In] VGCore.ArrowHeadOptions Source);
        /// <summary>
        /// The returned pointer is wrapped for managed use, and a null pointer comes back as null.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020010), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern VGCore.ArrowHeadOptions GetCopy();
        /// <summary>
        /// Id 0x60020011 continues the sequence after GetCopy. It is a separate member from
        /// FlipVertical at 0x6002000a, not an alias handled on this side.
        /// </summary>
        [DispId(0x60020011)]
        public virtual extern bool FlipVerical
        {
            // With the FHidden flag the type library marks this property hidden
            // from object browsers, but it stays callable from .NET.
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020011), TypeLibFunc(TypeLibFuncFlags.FHidden)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020011), TypeLibFunc(TypeLibFuncFlags.FHidden)]
            [param: In]
            set;
        }
    }
}
