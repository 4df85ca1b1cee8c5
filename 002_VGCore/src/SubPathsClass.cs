/*
 * Wraps a COM collection of subpaths so it can be iterated with foreach. Its single member maps
 * the COM enumerator to a .NET IEnumerator.
 */
namespace VGCore;

using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

[ComImport]
[Guid("fcfd0095-7c8c-4859-bdb7-06f555c4aaf0")]
[TypeLibType(TypeLibTypeFlags.FCanCreate)]
[ClassInterface(ClassInterfaceType.None)]
public class SubPathsClass : IVGSubPaths, SubPaths, IEnumerable
{
	/// <summary>
	/// DispId -4 is the standard COM new-enum member. EnumeratorToEnumVariantMarshaler converts the
	/// returned IEnumVARIANT into the IEnumerator that foreach uses.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
	[DispId(-4)]
	public virtual extern IEnumerator GetEnumerator();
}
