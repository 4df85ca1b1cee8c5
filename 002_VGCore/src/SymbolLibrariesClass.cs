/*
 * Wraps a COM collection of symbol libraries that supports adding one library file, adding a
 * folder of them, and enumeration with foreach.
 */
namespace VGCore;

using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

[ComImport]
[Guid("fcfd0099-7c8c-4859-bdb7-06f555c4aaf0")]
[TypeLibType(TypeLibTypeFlags.FCanCreate)]
[ClassInterface(ClassInterfaceType.None)]
public class SymbolLibrariesClass : IVGSymbolLibraries, SymbolLibraries, IEnumerable
{
	/// <summary>
	/// CopyLocally defaults to false here and in AddFromFolder. Add returns the library as a
	/// SymbolLibrary wrapper, while AddFromFolder returns an int.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743810)]
	public virtual extern SymbolLibrary Add([In][MarshalAs(UnmanagedType.BStr)] string FileName, [In] bool CopyLocally = false);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743811)]
	public virtual extern int AddFromFolder([In][MarshalAs(UnmanagedType.BStr)] string Folder, [In] bool Recursive = false, [In] bool CopyLocally = false);

	/// <summary>
	/// The enumerator is marshalled from the COM new-enum member, DispId -4.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
	[DispId(-4)]
	public virtual extern IEnumerator GetEnumerator();
}
