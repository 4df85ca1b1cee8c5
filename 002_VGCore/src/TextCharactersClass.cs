/*
 * Wraps a COM collection of text characters so it can be used in foreach. Its only member converts
 * the COM enumerator.
 */
namespace VGCore;

using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

[ComImport]
[Guid("fcfd009c-7c8c-4859-bdb7-06f555c4aaf0")]
[TypeLibType(TypeLibTypeFlags.FCanCreate)]
[ClassInterface(ClassInterfaceType.None)]
public class TextCharactersClass : IVGTextCharacters, TextCharacters, IEnumerable
{
	/// <summary>
	/// DispId -4 is the COM new-enum member. The custom marshaler exposes the returned IEnumVARIANT
	/// as an IEnumerator.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
	[DispId(-4)]
	public virtual extern IEnumerator GetEnumerator();
}
