/*
 * Declares a managed wrapper for a COM class of subpaths, identified by the Guid below. Every
 * member is an extern InternalCall, so the runtime forwards each call to the COM object by its
 * DispId and no logic runs in managed code. The members fall into three groups: geometry queries
 * at an offset along the subpath, edits that append or split segments, and hit tests against a
 * point or a rectangle. Most offset-based queries share one Offset and OffsetType parameter pair
 * with the same defaults.
 */
namespace VGCore;

using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

/// <summary>
/// Because of ComImport and ClassInterfaceType.None, the class has no generated class interface of
/// its own. Clients reach its members through IVGSubPath and SubPath, and COM creates the object
/// using the Guid.
/// </summary>
[ComImport]
[Guid("fcfd0094-7c8c-4859-bdb7-06f555c4aaf0")]
[TypeLibType(TypeLibTypeFlags.FCanCreate)]
[ClassInterface(ClassInterfaceType.None)]
public class SubPathClass : IVGSubPath, SubPath
{
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743822)]
	public virtual extern NodeRange Selection();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743823)]
	public virtual extern void ReverseDirection();

	/// <summary>
	/// OldCurve is declared as an out parameter marked Optional with a null default. The Optional
	/// marking only helps late-bound COM callers, because C# callers must still pass an out
	/// argument.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743824)]
	public virtual extern Shape Extract([MarshalAs(UnmanagedType.Interface)][Optional][DefaultParameterValue(null)] out Shape OldCurve);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743825)]
	public virtual extern void Delete();

	/// <summary>
	/// Both coordinates come back through out parameters. SetPosition takes them in the same X, Y
	/// order, so a position that was read can be written back as is.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743826)]
	public virtual extern void GetPosition(out double PositionX, out double PositionY);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743827)]
	public virtual extern void SetPosition([In] double PositionX, [In] double PositionY);

	/// <summary>
	/// Both deltas default to 0.0, so a call with no arguments passes a zero move.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743828)]
	public virtual extern void Move([In] double DeltaX = 0.0, [In] double DeltaY = 0.0);

	/// <summary>
	/// The result is an enum rather than a bool. HotArea defaults to -1.0, and that value is passed
	/// through unchanged.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743829)]
	public virtual extern cdrPositionOfPointOverShape IsOnSubPath([In] double x, [In] double y, [In] double HotArea = -1.0);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743830)]
	public virtual extern Segment AppendLineSegment([In] double x, [In] double y, [In] bool AppendAtBeginning = false);

	/// <summary>
	/// The control points here are given as length and angle pairs. AppendCurveSegment2 takes
	/// absolute control point coordinates instead. The lengths default to -1.0, and
	/// AppendAtBeginning defaults to false.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743831)]
	public virtual extern Segment AppendCurveSegment([In] double x, [In] double y, [In] double StartingControlPointLength = -1.0, [In] double StartingControlPointAngle = 0.0, [In] double EndingControlPointLength = -1.0, [In] double EndingControlPointAngle = 0.0, [In] bool AppendAtBeginning = false);

	/// <summary>
	/// This method and the other offset queries default to Offset 0.5 with
	/// cdrRelativeSegmentOffset. Calls made without arguments therefore all address the same place
	/// on the subpath.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743832)]
	public virtual extern void GetPointPositionAt(out double x, out double y, [In] double Offset = 0.5, [In] cdrSegmentOffsetType OffsetType = cdrSegmentOffsetType.cdrRelativeSegmentOffset);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743833)]
	public virtual extern Node BreakApartAt([In] double Offset = 0.5, [In] cdrSegmentOffsetType OffsetType = cdrSegmentOffsetType.cdrRelativeSegmentOffset);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743834)]
	public virtual extern Node AddNodeAt([In] double Offset = 0.5, [In] cdrSegmentOffsetType OffsetType = cdrSegmentOffsetType.cdrRelativeSegmentOffset);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743835)]
	public virtual extern double GetPerpendicularAt([In] double Offset = 0.5, [In] cdrSegmentOffsetType OffsetType = cdrSegmentOffsetType.cdrRelativeSegmentOffset);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743836)]
	public virtual extern double GetTangentAt([In] double Offset = 0.5, [In] cdrSegmentOffsetType OffsetType = cdrSegmentOffsetType.cdrRelativeSegmentOffset);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743837)]
	public virtual extern CrossPoints GetIntersections([In][MarshalAs(UnmanagedType.Interface)] SubPath Target, [In] cdrSegmentOffsetType OffsetType = cdrSegmentOffsetType.cdrRelativeSegmentOffset);

	/// <summary>
	/// SegmentOffset is an out parameter marked Optional. C# callers still have to supply an out
	/// variable to receive it.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743838)]
	public virtual extern Segment GetSegmentAt([In][Optional][DefaultParameterValue(0.5)] double Offset, [In][Optional][DefaultParameterValue(cdrSegmentOffsetType.cdrRelativeSegmentOffset)] cdrSegmentOffsetType OffsetType, [Optional][DefaultParameterValue(0.0)] out double SegmentOffset);

	/// <summary>
	/// Next and Previous each return another SubPath wrapper, which lets callers step through
	/// neighbouring subpaths one at a time.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743839)]
	public virtual extern SubPath Next();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743840)]
	public virtual extern SubPath Previous();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743841)]
	public virtual extern double GetCurvatureAt([In] double Offset = 0.5, [In] cdrSegmentOffsetType OffsetType = cdrSegmentOffsetType.cdrRelativeSegmentOffset);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743842)]
	public virtual extern double GetCurveSpeedAt([In] double Offset = 0.5, [In] cdrSegmentOffsetType OffsetType = cdrSegmentOffsetType.cdrRelativeSegmentOffset);

	/// <summary>
	/// The bool result reports whether the lookup succeeded. Segment, ParamOffset and Remainder
	/// come back through out parameters, so check the result before using them.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743845)]
	public virtual extern bool FindSegmentOffset([In] double AbsoluteOffset, [MarshalAs(UnmanagedType.Interface)] out Segment Segment, out double ParamOffset, [Optional][DefaultParameterValue(0.0)] out double Remainder);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743848)]
	public virtual extern Segment AppendCurveSegment2([In] double x, [In] double y, [In] double StartingControlPointX, [In] double StartingControlPointY, [In] double EndingControlPointX, [In] double EndingControlPointY, [In] bool AppendAtBeginning = false);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743849)]
	public virtual extern Curve GetCopy();

	/// <summary>
	/// The COM SAFEARRAY of VT_RECORD elements is marshalled as CurveElement structs but typed as
	/// System.Array, so callers must cast its elements. PutCurveInfo accepts the same layout by
	/// ref.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(CurveElement))]
	[DispId(1610743850)]
	public virtual extern Array GetCurveInfo();

	/// <summary>
	/// NumElements defaults to -1, and that value is passed to the COM object unchanged.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743851)]
	public virtual extern int PutCurveInfo([In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(CurveElement))] ref Array Source, [In] int NumElements = -1);

	/// <summary>
	/// CurvePrecision defaults to 0 and is passed through as given.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743852)]
	public virtual extern Curve GetPolyline([In] int CurvePrecision = 0);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743853)]
	public virtual extern bool IsPointInside([In] double x, [In] double y);

	/// <summary>
	/// The rectangle is given as two corner points, (x1, y1) and (x2, y2).
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743854)]
	public virtual extern bool IsRectOnEdge([In] double x1, [In] double y1, [In] double x2, [In] double y2);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743855)]
	public virtual extern Segment FindClosestSegment([In] double x, [In] double y, out double ParamOffset);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743856)]
	public virtual extern Node FindNodeAtPoint([In] double x, [In] double y, [In] double HotArea = -1.0);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743857)]
	public virtual extern Segment FindSegmentAtPoint([In] double x, [In] double y, out double ParamOffset, [In] double HotArea = -1.0);

	/// <summary>
	/// The bool result reports success. The box itself comes back as a corner position plus Width
	/// and Height through four out parameters.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743860)]
	public virtual extern bool GetBoundingBox(out double x, out double y, out double Width, out double Height);

	/// <summary>
	/// Divisions defaults to 2 and Gap defaults to -1.0.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743862)]
	public virtual extern void EqualDivide([In] int Divisions = 2, [In] double Gap = -1.0);

	/// <summary>
	/// ScaleDistanceToFit defaults to true, so the spacing may be adjusted unless false is passed.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743863)]
	public virtual extern PointRange GetEvenlySpacedPoints([In] double DistanceBetweenPointsAlongCurve, [In] bool ScaleDistanceToFit = true);

	/// <summary>
	/// GetPerpendicularAt and GetTangentAt return a plain double. This method and
	/// GetTangentVectorAt return a Vector instead, and Normalize defaults to true.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743864)]
	public virtual extern Vector GetPerpendicularVectorAt([In] double Offset = 0.5, [In] cdrSegmentOffsetType OffsetType = cdrSegmentOffsetType.cdrRelativeSegmentOffset, [In] bool Normalize = true);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743865)]
	public virtual extern Vector GetTangentVectorAt([In] double Offset = 0.5, [In] cdrSegmentOffsetType OffsetType = cdrSegmentOffsetType.cdrRelativeSegmentOffset, [In] bool Normalize = true);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Interface)]
	[DispId(1610743866)]
	public virtual extern Point GetPointAt([In] double Offset = 0.5, [In] cdrSegmentOffsetType OffsetType = cdrSegmentOffsetType.cdrRelativeSegmentOffset);
}
