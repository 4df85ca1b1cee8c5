/*
 * Wraps a COM snap-point object whose only member is a read-only Type, forwarded by dispatch ID to
 * the COM object. `new ObjectSnapPoint()` resolves to ObjectSnapPointClass through the CoClass
 * attribute.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace QuasaVia {
	[ComImport]
	[Guid("f3150058-2c6d-4630-b100-8f6ee502af96")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[CoClass(typeof(ObjectSnapPointClass))]
  public interface ObjectSnapPoint : VGCore.IVGObjectSnapPoint {}

	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
  [Guid("f3150058-2c6d-4630-b100-8f6ee502af96")]
	[ComImport]
	public class ObjectSnapPointClass : VGCore.IVGObjectSnapPoint, ObjectSnapPoint
  {
    public virtual extern VGCore.cdrObjectSnapPointType Type
    {
      [DispId(1610743808)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
    }
  }
}
