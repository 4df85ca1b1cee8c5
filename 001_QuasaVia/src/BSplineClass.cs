/*
 * Forwards a B-spline's members to a COM object: its ControlPoints collection, a settable Closed
 * flag, insertion of control points, and copying through GetCopy and CopyAssign. Each member is an
 * extern whose body the runtime supplies.
 */
namespace QuasaVia
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using VGCore;

    [ComImport, Guid("F315000A-2C6D-4630-B100-8F6EE502AF96"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
    public class BSplineClass : IVGBSpline, BSpline
    {
        [DispId(0x60020000)]
        public virtual extern VGCore.BSplineControlPoints ControlPoints
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        /// <summary>
        /// Closed is the only settable property here, and its getter and setter share one id.
        /// </summary>
        [DispId(0x60020001)]
        public virtual extern bool Closed
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020001)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020001)]
            [param: In]
            set;
        }
        /// <summary>
        /// InsertControlPoint and InsertControlPoints take the same position, coordinates and
        /// Clamped flag. The plural form adds HowMany between the position and the coordinates.
        /// </summary>
        [DispId(0x60020003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void InsertControlPoint([In] int Index, [In] double x, [In] double y, [In] bool Clamped);
        [DispId(0x60020004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void InsertControlPoints([In] int Index, [In] int HowMany, [In] double x, [In] double y, [In] bool Clamped);
        /// <summary>
        /// GetCopy hands a BSpline out and CopyAssign takes one in as rhs; both are marshaled as
        /// interface pointers.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern VGCore.BSpline GetCopy();
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CopyAssign([MarshalAs(UnmanagedType.Interface), In] VGCore.BSpline rhs);
    }
}
