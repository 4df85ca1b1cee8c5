/*
 * Wraps a COM on-screen handle. Extern stubs, forwarded by dispatch ID, set its colour and
 * position, show or hide it, and test mouse coordinates against it. Nothing is stored in managed
 * code.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace QuasaVia {
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[CoClass(typeof(OnScreenHandleClass))]
	[Guid("f31500bd-2c6d-4630-b100-8f6ee502af96")]
  public interface OnScreenHandle : VGCore.IVGOnScreenHandle {}

	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
  [Guid("f31500bd-2c6d-4630-b100-8f6ee502af96")]
	[ComImport]
	public class OnScreenHandleClass : VGCore.IVGOnScreenHandle, OnScreenHandle
  {
    [DispId(1610743808)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Show();
    
    [DispId(1610743809)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Hide();
    
    [DispId(1610743810)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SetHandleColor([In] int Color);
    
    [DispId(1610743811)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SetPosition([In] double x, [In] double y);
    
    /// <summary>
    /// UpdateHotTracking and get_IsOnHandle both take mouse coordinates. IsHotTracked below is read
    /// with no arguments.
    /// </summary>
    [DispId(1610743812)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void UpdateHotTracking([In] double MouseX, [In] double MouseY);
    
    public virtual extern bool IsHotTracked
    {
      [DispId(1610743813)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
    }
    
    /// <summary>
    /// It is named like a property getter but declared as a method because it takes arguments, so
    /// C# calls it as get_IsOnHandle(x, y) and gets the bool directly.
    /// </summary>
    [DispId(1610743814)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern bool get_IsOnHandle([In] double MouseX, [In] double MouseY);
  }
}
