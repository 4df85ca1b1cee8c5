/*
 * Drives a COM on-screen shape from .NET. Extern stubs, forwarded by dispatch ID, set its geometry
 * as a curve, a line, a rectangle, a circle or a point range, set its pen and brush, and show or
 * hide it. No state is kept in managed code, so each setter goes straight to the COM object.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace QuasaVia {
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[CoClass(typeof(OnScreenCurveClass))]
	[Guid("f31500bc-2c6d-4630-b100-8f6ee502af96")]
  public interface OnScreenCurve : VGCore.IVGOnScreenCurve {}

	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
  [Guid("f31500bc-2c6d-4630-b100-8f6ee502af96")]
	[ComImport]
	public class OnScreenCurveClass : VGCore.IVGOnScreenCurve, OnScreenCurve
  {
    [DispId(1610743808)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Show();
    
    [DispId(1610743809)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Hide();
    
    /// <summary>
    /// Color is sent as a plain int with no conversion in this wrapper. SetNoPen below is the
    /// no-argument counterpart, as SetNoBrush is for SetBrush.
    /// </summary>
    [DispId(1610743810)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SetPen([In] int Color, int WidthInPixels, [In] VGCore.cdrOnScreenCurvePenStyle Style);
    
    [DispId(1610743811)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SetNoPen();
    
    [DispId(1610743812)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SetBrush([In] int Color);
    
    [DispId(1610743813)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SetNoBrush();
    
    /// <summary>
    /// The curve and, further down, the point range are passed as COM interfaces, not as copied
    /// coordinate lists.
    /// </summary>
    [DispId(1610743814)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SetCurve([In, MarshalAs(UnmanagedType.Interface)] VGCore.Curve Curve);
    
    /// <summary>
    /// SetLine and SetRectangle both take two points as x1, y1, x2, y2 in the same order. SetCircle
    /// instead takes a centre and a radius.
    /// </summary>
    [DispId(1610743815)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SetLine([In] double x1, [In] double y1, [In] double x2, [In] double y2);
    
    [DispId(1610743816)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SetRectangle([In] double x1, [In] double y1, [In] double x2, [In] double y2);
    
    [DispId(1610743817)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SetCircle([In] double CenterX, [In] double CenterY, [In] double Radius);
    
    [DispId(1610743818)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SetPoints([In, MarshalAs(UnmanagedType.Interface)] VGCore.PointRange Points);
  }
}
