/*
 * Exposes a B-spline's control points as a COM collection with First, Last, an indexer, Count,
 * enumeration and Resize. Each member is an extern forwarded by the runtime. Items come back as
 * BSplineControlPoint interface wrappers, the interface BSplineControlPointClass implements.
 */
namespace QuasaVia
{
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using VGCore;

    [ComImport, Guid("F315000C-2C6D-4630-B100-8F6EE502AF96"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class BSplineControlPointsClass : IVGBSplineControlPoints, BSplineControlPoints, IEnumerable
    {
        [DispId(0x60020000)]
        public virtual extern VGCore.BSplineControlPoint First
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        /// <summary>
        /// First and Last return single points as interface wrappers, without an index.
        /// </summary>
        [DispId(0x60020001)]
        public virtual extern VGCore.BSplineControlPoint Last
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020001)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        /// <summary>
        /// Id 0 makes the indexer the default member for late-bound callers.
        /// </summary>
        [DispId(0)]
        public virtual extern VGCore.BSplineControlPoint this[[In] int Index]
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(0x60020003)]
        public virtual extern int Count
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020003)]
            get;
        }
        /// <summary>
        /// Id -4 is the standard new-enumerator id. The custom marshaler adapts the COM enumerator
        /// to IEnumerator, so foreach works through IEnumerable.
        /// </summary>
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4)]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// Resize takes only the target count, HowMany, and returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020005)]
        public virtual extern void Resize([In] int HowMany);
    }
}
