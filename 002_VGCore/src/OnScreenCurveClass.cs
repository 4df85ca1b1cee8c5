/*
 * Wraps a COM coclass for a temporary curve drawn on screen. Setters choose the pen (SetPen or
 * SetNoPen), the fill (SetBrush or SetNoBrush) and the geometry (a Curve object, a line, a
 * rectangle, a circle or a PointRange), while Show and Hide switch visibility. Every call is
 * forwarded to COM through its DispId, so any rules about call order are enforced there rather
 * than here.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;
namespace VGCore
{
    [ComImport()]
    [Guid("FCFD00BC-7C8C-4859-BDB7-06F555C4AAF0")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class OnScreenCurveClass : IVGOnScreenCurve, OnScreenCurve
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743808)]
        public virtual extern void Show();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743809)]
        public virtual extern void Hide();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743810)]
        public virtual extern void SetPen(int Color, int WidthInPixels, cdrOnScreenCurvePenStyle Style);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743811)]
        public virtual extern void SetNoPen();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743812)]
        public virtual extern void SetBrush(int Color);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743813)]
        public virtual extern void SetNoBrush();

        /// <summary>
        /// Curve, like the PointRange given to SetPoints, crosses as a COM interface pointer, not
        /// as a list of coordinates.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743814)]
        public virtual extern void SetCurve([MarshalAs(UnmanagedType.Interface)] Curve Curve);

        /// <summary>
        /// SetLine and SetRectangle both take two coordinate pairs as doubles, while SetCircle
        /// takes a centre and a radius instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743815)]
        public virtual extern void SetLine(double x1, double y1, double x2, double y2);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743816)]
        public virtual extern void SetRectangle(double x1, double y1, double x2, double y2);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743817)]
        public virtual extern void SetCircle(double CenterX, double CenterY, double Radius);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743818)]
        public virtual extern void SetPoints([MarshalAs(UnmanagedType.Interface)] PointRange Points);
    }
}
