/*
 * Declares a COM guide object that can be described either by two points or by one point plus an
 * angle. Each form has a getter that returns values through out parameters and a setter that takes
 * the same values in the same order. A result read from one getter can therefore be passed
 * straight to its paired setter.
 */
namespace VGCore
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [System.Runtime.InteropServices.ClassInterface(ClassInterfaceType.None), System.Runtime.InteropServices.Guid("FCFD0049-7C8C-4859-BDB7-06F555C4AAF0"), System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class GuideClass : IVGGuide, Guide
    {
        // Methods
        [System.Runtime.InteropServices.DispId(0x60020002), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void MakeEditable();
        /// <summary>
        /// All four coordinates come back through out parameters, so callers must declare the
        /// variables but need not initialize them.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020008), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetPoints(out double Point1X, out double Point1Y, out double Point2X, out double Point2Y);
        /// <summary>
        /// The angle is returned together with the point, and no unit conversion happens on the
        /// managed side.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020009), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetPointAndAngle(out double PointX, out double PointY, out double Angle);
        /// <summary>
        /// Argument order matches GetPoints: the first point's X and Y, then the second point's X
        /// and Y.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6002000a), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetPoints([System.Runtime.InteropServices.In] double Point1X, [System.Runtime.InteropServices.In] double Point1Y, [System.Runtime.InteropServices.In] double Point2X, [System.Runtime.InteropServices.In] double Point2Y);
        /// <summary>
        /// Takes the same three values, in the same order, that GetPointAndAngle returns.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6002000b), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetPointAndAngle([System.Runtime.InteropServices.In] double PointX, [System.Runtime.InteropServices.In] double PointY, [System.Runtime.InteropServices.In] double Angle);
    }
}
