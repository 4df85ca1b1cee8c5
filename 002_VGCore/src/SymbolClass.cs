/*
 * Wraps a COM symbol object with one extern member that asks the COM object to revert the symbol
 * and returns the resulting shapes as a ShapeRange.
 */
namespace VGCore;

using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

[ComImport]
[Guid("fcfd0096-7c8c-4859-bdb7-06f555c4aaf0")]
[TypeLibType(TypeLibTypeFlags.FCanCreate)]
[ClassInterface(ClassInterfaceType.None)]
public class SymbolClass : IVGSymbol, Symbol
{
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743809)]
	public virtual extern ShapeRange RevertToShapes();
}
