/*
 * Wraps a COM symbol definition whose extern members forward edit-mode, delete, copy, duplicate
 * and link operations to the COM object by DispId. No state is kept on the managed side.
 */
namespace VGCore;

using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

[ComImport]
[Guid("fcfd0097-7c8c-4859-bdb7-06f555c4aaf0")]
[TypeLibType(TypeLibTypeFlags.FCanCreate)]
[ClassInterface(ClassInterfaceType.None)]
public class SymbolDefinitionClass : IVGSymbolDefinition, SymbolDefinition
{
	/// <summary>
	/// EnterEditMode and LeaveEditMode are separate calls, and this wrapper does not track which of
	/// them was called last.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743824)]
	public virtual extern void EnterEditMode();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743825)]
	public virtual extern void LeaveEditMode();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743826)]
	public virtual extern void Delete();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743827)]
	public virtual extern void Copy();

	/// <summary>
	/// Name is marshalled as a BSTR and is marked Optional. The new definition is returned as
	/// another SymbolDefinition wrapper.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743828)]
	public virtual extern SymbolDefinition Duplicate([In][Optional][MarshalAs(UnmanagedType.BStr)] string Name);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743829)]
	public virtual extern void BreakLink();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743830)]
	public virtual extern void UpdateLinks();

	/// <summary>
	/// LibraryPath is passed to the COM object as a BSTR.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743831)]
	public virtual extern void FixLink([In][MarshalAs(UnmanagedType.BStr)] string LibraryPath);
}
