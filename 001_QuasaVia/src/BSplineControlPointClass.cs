/*
 * Wraps one B-spline control point held by a COM object: settable x, y and Clamped, a read-only
 * Index, and several calls that read or change its position. Every member is an extern forwarded
 * by the runtime. The property setters, Move, SetPosition and SetProperties all act on the same
 * COM object.
 */
namespace QuasaVia
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using VGCore;

    [ClassInterface(ClassInterfaceType.None), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("F315000B-2C6D-4630-B100-8F6EE502AF96")]
    public class BSplineControlPointClass : IVGBSplineControlPoint, BSplineControlPoint
    {
        /// <summary>
        /// The lowercase property names x and y match the parameter names used by Move,
        /// GetPosition, SetPosition and SetProperties below.
        /// </summary>
        [DispId(0x60020000)]
        public virtual extern double x
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
            [param: In]
            set;
        }
        [DispId(0x60020002)]
        public virtual extern double y
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020002)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020002)]
            [param: In]
            set;
        }
        [DispId(0x60020004)]
        public virtual extern bool Clamped
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020004)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020004)]
            [param: In]
            set;
        }
        /// <summary>
        /// Move and SetPosition both take x and y, but they have separate ids, so each reaches its
        /// own method on the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020006)]
        public virtual extern void Move([In] double x, [In] double y);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020007)]
        public virtual extern void Delete();
        /// <summary>
        /// GetPosition returns both coordinates through out parameters in one call, instead of two
        /// property reads.
        /// </summary>
        [DispId(0x60020008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetPosition(out double x, out double y);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020009)]
        public virtual extern void SetPosition([In] double x, [In] double y);
        /// <summary>
        /// SetProperties sets x, y and Clamped in a single call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000a)]
        public virtual extern void SetProperties([In] double x, [In] double y, [In] bool Clamped);
        /// <summary>
        /// Index has only a getter, so it can be read but not set through this class.
        /// </summary>
        [DispId(0x6002000b)]
        public virtual extern int Index
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000b)]
            get;
        }
    }
}
