/*
 * Wraps a COM B-spline object. CopyAssign takes another BSpline as its right-hand side, GetCopy
 * returns a BSpline, and the two insert methods place control points at an index from x, y
 * coordinates and a Clamped flag. All four are extern runtime calls.
 */
namespace VGCore
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport, Guid("FCFD000A-7C8C-4859-BDB7-06F555C4AAF0"), ClassInterface(ClassInterfaceType.None)]
    public class BSplineClass : IVGBSpline, BSpline
    {
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CopyAssign([MarshalAs(UnmanagedType.Interface), In] BSpline rhs);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern BSpline GetCopy();
        [DispId(0x60020003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void InsertControlPoint([In] int Index, [In] double x, [In] double y, [In] bool Clamped);
        /// <summary>
        /// InsertControlPoints has the same parameters as InsertControlPoint plus HowMany, with a
        /// single x, y pair and Clamped flag shared by all of the inserted points.
        /// </summary>
        [DispId(0x60020004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void InsertControlPoints([In] int Index, [In] int HowMany, [In] double x, [In] double y, [In] bool Clamped);
    }
}
