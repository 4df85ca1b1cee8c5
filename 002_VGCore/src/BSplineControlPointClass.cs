/*
 * Wraps a creatable COM B-spline control-point object. Each extern member forwards one call to the
 * application, which sets, reads, moves or deletes the point. A failing call surfaces as an
 * exception, not as a return value.
 */
namespace VGCore
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), Guid("FCFD000B-7C8C-4859-BDB7-06F555C4AAF0"), ComImport]
    public class BSplineControlPointClass : IVGBSplineControlPoint, BSplineControlPoint
    {
        [DispId(0x60020009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetPosition([In] double x, [In] double y);
        /// <summary>
        /// This takes the same x and y as SetPosition plus the Clamped flag, so position and
        /// clamping are set in one call.
        /// </summary>
        [DispId(0x6002000a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetProperties([In] double x, [In] double y, [In] bool Clamped);
        /// <summary>
        /// The position comes back through the two out parameters. If the call throws, do not rely
        /// on them.
        /// </summary>
        [DispId(0x60020008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetPosition(out double x, out double y);
        /// <summary>
        /// Delete takes no arguments, so the point it acts on is this object itself.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020007)]
        public virtual extern void Delete();
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Move([In] double x, [In] double y);
    }
}
