/*
 * Wraps a COM symbol library object whose extern members forward delete, purge and paste requests
 * to the COM object.
 */
namespace VGCore;

using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

[ComImport]
[Guid("fcfd009a-7c8c-4859-bdb7-06f555c4aaf0")]
[TypeLibType(TypeLibTypeFlags.FCanCreate)]
[ClassInterface(ClassInterfaceType.None)]
public class SymbolLibraryClass : IVGSymbolLibrary, SymbolLibrary
{
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743812)]
	public virtual extern void Delete();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743813)]
	public virtual extern void PurgeUnusedSymbols();

	/// <summary>
	/// Name is an optional BSTR. The pasted result comes back as a SymbolDefinition wrapper.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743814)]
	public virtual extern SymbolDefinition Paste([In][Optional][MarshalAs(UnmanagedType.BStr)] string Name);
}
