/*
 * Wraps a COM node collection for .NET. Every member is an extern stub forwarded by dispatch ID,
 * so each lookup runs in COM at call time. Single nodes come from the indexer, First and Last.
 * Range, All and AllExcluding return a VGCore.NodeRange, which lets several nodes be handled as
 * one object. The collection also supports foreach through IEnumerable, using the same enumerator
 * marshaling as the node range.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Collections;

namespace QuasaVia {
	[ComImport]
	[CoClass(typeof(NodesClass))]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[Guid("f3150057-2c6d-4630-b100-8f6ee502af96")]
  public interface Nodes : VGCore.IVGNodes {}

	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
  [Guid("f3150057-2c6d-4630-b100-8f6ee502af96")]
	public class NodesClass : VGCore.IVGNodes, Nodes, IEnumerable
  {
    public virtual extern VGCore.Application Application
    {
      [DispId(1610743808)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.Interface)]
      get;
    }
    
    public virtual extern VGCore.Curve Parent
    {
      [DispId(1610743809)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.Interface)]
      get;
    }
    
    /// <summary>
    /// DispId 0 makes the indexer the default member for late-bound callers.
    /// </summary>
    public virtual extern VGCore.Node this[[In] int Index]
    {
      [DispId(0)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.Interface)]
      get;
    }
    
    [DispId(-4)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
    public virtual extern IEnumerator GetEnumerator();
    
    public virtual extern int Count
    {
      [DispId(1610743812)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
    }
    
    /// <summary>
    /// The index list is an object array passed by ref, so the caller must hold it in a variable,
    /// and entries are boxed, as in new object[] { 1, 3 }. Being ref, the array is marshaled to COM
    /// and back around the call.
    /// </summary>
    [DispId(1610743813)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern VGCore.NodeRange Range([In] ref object[] IndexArray);
    
    [DispId(1610743814)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern VGCore.NodeRange All();
    
    /// <summary>
    /// This takes the same kind of index array as Range but lists the nodes to leave out. All
    /// returns a range with nothing left out.
    /// </summary>
    [DispId(1610743815)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern VGCore.NodeRange AllExcluding([In] ref object[] IndexArray);
    
    public virtual extern VGCore.Node First
    {
      [DispId(1610743816)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.Interface)]
      get;
    }
    
    public virtual extern VGCore.Node Last
    {
      [DispId(1610743817)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.Interface)]
      get;
    }
  }
}
