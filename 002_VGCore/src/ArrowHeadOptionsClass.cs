/*
 * Wraps a creatable COM arrowhead-options object. Its extern members forward to the application to
 * copy state in from another options object, return a copy, or flip along the chosen axes.
 */
namespace VGCore
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("FCFD0006-7C8C-4859-BDB7-06F555C4AAF0"), ClassInterface(ClassInterfaceType.None), ComImport]
    public class ArrowHeadOptionsClass : IVGArrowHeadOptions, ArrowHeadOptions
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000f)]
        public virtual extern void CopyAssign([MarshalAs(UnmanagedType.Interface), In] ArrowHeadOptions Source);
        /// <summary>
        /// The copy comes back as an interface pointer, not as a new ArrowHeadOptionsClass
        /// instance.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020010), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern ArrowHeadOptions GetCopy();
        /// <summary>
        /// Axes is a cdrFlipAxes enum value passed in by value.
        /// </summary>
        [DispId(0x6002000c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Flip([In] cdrFlipAxes Axes);
    }
}
