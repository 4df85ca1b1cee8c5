/*
 * Exposes a COM node-range object to .NET. Every member is an extern stub that the runtime
 * forwards, by dispatch ID, to the COM object behind the class, so no logic runs in managed code.
 * The interface carries a CoClass attribute that names the class, so `new NodeRange()` compiles to
 * `new NodeRangeClass()`, which creates the COM object registered under the class Guid. Object
 * results come back as COM interfaces wrapped for .NET, and the enumerator is converted so that
 * the range works in foreach. The class has no fields, so each read of Count, PositionX or
 * BoundingBox asks the COM object again.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Collections;

namespace QuasaVia {
	/// <summary>
	/// This is the interface half of the pair. Callers can type variables as NodeRange, and it
	/// takes its whole member list from VGCore.IVGNodeRange without adding any member of its own.
	/// </summary>
	[ComImport]
	[CoClass(typeof(NodeRangeClass))]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[Guid("f3150056-2c6d-4630-b100-8f6ee502af96")]
  public interface NodeRange : VGCore.IVGNodeRange {}

	/// <summary>
	/// ClassInterface None stops a generated class interface, so COM sees only the implemented
	/// interfaces. Each extern member implicitly implements the matching IVGNodeRange member, so
	/// its signature has to match for the class to compile.
	/// </summary>
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
  [Guid("f3150056-2c6d-4630-b100-8f6ee502af96")]
	[ClassInterface(ClassInterfaceType.None)]
	public class NodeRangeClass : VGCore.IVGNodeRange, NodeRange, IEnumerable
  {
    /// <summary>
    /// The result arrives as a COM interface pointer and is wrapped in a runtime-callable wrapper
    /// before the caller sees it. The same holds for every getter below marked with MarshalAs
    /// Interface.
    /// </summary>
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
    /// DispId 0 makes this the default member, so a late-bound caller reaches it with just an
    /// index.
    /// </summary>
    public virtual extern VGCore.Node this[[In] int Index]
    {
      [DispId(0)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.Interface)]
      get;
    }
    
    public virtual extern int Count
    {
      [DispId(1610743811)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
    }
    
    public virtual extern VGCore.cdrNodeType Type
    {
      [DispId(1610743812)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
    }
    
    public virtual extern double PositionX
    {
      [DispId(1610743813)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
    }
    
    public virtual extern double PositionY
    {
      [DispId(1610743814)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
    }
    
    public virtual extern double SizeWidth
    {
      [DispId(1610743815)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
    }
    
    public virtual extern double SizeHeight
    {
      [DispId(1610743816)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
    }
    
    [DispId(1610743817)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] VGCore.Node Node);
    
    [DispId(1610743818)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Remove([In] int Index);
    
    /// <summary>
    /// The C# compiler fills in omitted arguments at the call site. Move() sends DeltaX 0, DeltaY
    /// 0, AnchorIndex 1 and ElasticMode false, and Move(5) sends 5, 0, 1, false.
    /// </summary>
    [DispId(1610743819)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Move([In] double DeltaX = 0d, [In] double DeltaY = 0d, [In] int AnchorIndex = 1, [In] bool ElasticMode = false);
    
    [DispId(1610743820)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Delete();
    
    /// <summary>
    /// Stretch(2f) sends RatioX 2, RatioY 1, UseAnchorPoint false and anchor 0, 0. The anchor
    /// coordinates are always passed, whether or not UseAnchorPoint is set.
    /// </summary>
    [DispId(1610743821)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Stretch([In] float RatioX = 1f, [In] float RatioY = 1f, [In] bool UseAnchorPoint = false, [In] double StretchAnchorX = 0d, [In] double StretchAnchorY = 0d);
    
    /// <summary>
    /// Angle has no default and must always be given. The centre coordinates travel with
    /// UseCenterPoint and default to 0, 0.
    /// </summary>
    [DispId(1610743822)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Rotate([In] double Angle, [In] bool UseCenterPoint = false, [In] double RotationCenterX = 0d, [In] double RotationCenterY = 0d);
    
    /// <summary>
    /// Unlike Rotate, every argument here has a default, so Skew() sends angles 0, 0 with no
    /// anchor.
    /// </summary>
    [DispId(1610743823)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Skew([In] double AngleX = 0d, [In] double AngleY = 0d, [In] bool UseAnchorPoint = false, [In] double SkewAnchorX = 0d, [In] double SkewAnchorY = 0d);
    
    [DispId(1610743824)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void AutoReduce([In] double PrecisionMargin);
    
    [DispId(1610743825)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void RemoveAll();
    
    [DispId(1610743826)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SetType([In] VGCore.cdrNodeType Type);
    
    /// <summary>
    /// DispId -4 marks the COM new-enum member. The custom marshaler wraps the returned
    /// IEnumVARIANT as an IEnumerator, and that is what lets foreach walk the range through
    /// IEnumerable.
    /// </summary>
    [DispId(-4)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
    public virtual extern IEnumerator GetEnumerator();
    
    /// <summary>
    /// This takes a whole VGCore.NodeRange as a COM interface and is the batch counterpart of Add.
    /// RemoveRange below does the same for removal.
    /// </summary>
    [DispId(1610743828)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void AddRange([In, MarshalAs(UnmanagedType.Interface)] VGCore.NodeRange NodeRange);
    
    public virtual extern VGCore.SegmentRange SegmentRange
    {
      [DispId(1610743829)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.Interface)]
      get;
    }
    
    [DispId(1610743830)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void BreakApart();
    
    [DispId(1610743831)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Smoothen([In] int Smoothness);
    
    [DispId(1610743832)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void RemoveRange([In, MarshalAs(UnmanagedType.Interface)] VGCore.NodeRange NodeRange);
    
    /// <summary>
    /// Fillet, Chamfer and Scallop all default CombineSmoothSegments to true, so a caller has to
    /// pass false explicitly to turn it off.
    /// </summary>
    [DispId(1610743833)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Fillet([In] double Radius, [In] bool CombineSmoothSegments = true);
    
    [DispId(1610743834)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Chamfer([In] double DistanceA, [In] double DistanceB, [In] bool CombineSmoothSegments = true);
    
    [DispId(1610743835)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Scallop([In] double Radius, [In] bool CombineSmoothSegments = true);
    
    /// <summary>
    /// CreateSelection, AddToSelection and RemoveFromSelection take no arguments, so they act on
    /// the nodes this range holds.
    /// </summary>
    [DispId(1610743836)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void CreateSelection();
    
    [DispId(1610743837)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void AddToSelection();
    
    [DispId(1610743838)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void RemoveFromSelection();
    
    public virtual extern VGCore.Node FirstNode
    {
      [DispId(1610743839)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.Interface)]
      get;
    }
    
    public virtual extern VGCore.Node LastNode
    {
      [DispId(1610743840)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.Interface)]
      get;
    }
    
    /// <summary>
    /// This gives the box through four out parameters, with a bool as the call's result.
    /// BoundingBox below returns the same information as one Rect object instead.
    /// </summary>
    [DispId(1610743841)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern bool GetBoundingBox(out double x, out double y, out double Width, out double Height);
    
    public virtual extern VGCore.Rect BoundingBox
    {
      [DispId(1610743842)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.Interface)]
      get;
    }
  }
}
