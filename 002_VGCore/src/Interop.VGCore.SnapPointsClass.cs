/*
 * Exposes a COM collection of SnapPoint objects to .NET as an enumerable collection with lookup
 * and creation methods. Lookups take a user ID string, a bounding-box reference point, an object
 * snap type, a nearest position, a segment index with an offset, or no argument at all, and each
 * returns one SnapPoint interface reference. Range gathers several points into a SnapPointRange.
 * AddUserSnapPoint and AddUserSnapPointEx create points and return them, and ClearSelection acts
 * on the selection. Every method is an extern routed by the runtime to the COM object under its
 * DispId.
 */
namespace VGCore {
    /// <summary>
    /// This class is a generated implementation of IVGSnapPoints that is the
    /// default interface for SnapPointsClass.
    /// </summary>
    [global::System.Runtime.InteropServices.GuidAttribute("FCFD007B-7C8C-4859-BDB7-06F555C4AAF0")]
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public partial class SnapPointsClass :
        IVGSnapPoints,
        SnapPoints,
        global::System.Collections.IEnumerable {
        /// <summary>
        /// DispId -4 with the enumerator custom marshaler turns the COM enumerator into an
        /// IEnumerator, so foreach over SnapPointsClass works and yields each point as object.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(-4)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern global::System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Looks up a point by an ID string marshaled as a BSTR. AddUserSnapPointEx takes an ID of
        /// the same type, so an ID chosen there is the kind of value to pass here.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::VGCore.SnapPoint User(
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string ID);
        
        /// <summary>
        /// Takes a cdrReferencePoint enum value by value. The enum's members define which choices
        /// can be expressed.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::VGCore.SnapPoint BBox(
                            [global::System.Runtime.InteropServices.InAttribute()] global::VGCore.cdrReferencePoint Type);
        
        /// <summary>
        /// Like BBox but keyed by a cdrObjectSnapPointType value. The two enums are distinct types,
        /// so a value of one cannot be passed to the other without a cast.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::VGCore.SnapPoint Object(
                            [global::System.Runtime.InteropServices.InAttribute()] global::VGCore.cdrObjectSnapPointType Type);
        
        /// <summary>
        /// Sends a cdrPointType value along with the two coordinates in one call. The COM object
        /// performs the search and returns a single SnapPoint interface reference.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::VGCore.SnapPoint FindClosest(
                            [global::System.Runtime.InteropServices.InAttribute()] global::VGCore.cdrPointType TypeSet, 
                            [global::System.Runtime.InteropServices.InAttribute()] double PositionX, 
                            [global::System.Runtime.InteropServices.InAttribute()] double PositionY);
        
        /// <summary>
        /// Takes a by-reference, in-only object array, so each element is boxed and sent as a
        /// VARIANT. The result is a SnapPointRange, whose Move, Delete and selection methods then
        /// act on all the gathered points in one call each.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::VGCore.SnapPointRange Range([global::System.Runtime.InteropServices.InAttribute()] ref object[] References);
        
        /// <summary>
        /// Position is required, while Direction and UseDirection are optional with defaults 0 and
        /// false. For example, AddUserSnapPoint(10, 20) sends 10, 20, 0 and false to COM. Unlike
        /// AddUserSnapPointEx, it takes no ID.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::VGCore.SnapPoint AddUserSnapPoint(
                            [global::System.Runtime.InteropServices.InAttribute()] double PositionX, 
                            [global::System.Runtime.InteropServices.InAttribute()] double PositionY, 
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.DefaultParameterValueAttribute(0.00000)] double Direction, 
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.DefaultParameterValueAttribute(false)] bool UseDirection);
        
        /// <summary>
        /// Same as AddUserSnapPoint with a leading BSTR ID, which is the same kind of string that
        /// User takes for lookup. The trailing Direction and UseDirection keep the same defaults of
        /// 0 and false.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::VGCore.SnapPoint AddUserSnapPointEx(
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string ID, 
                            [global::System.Runtime.InteropServices.InAttribute()] double PositionX, 
                            [global::System.Runtime.InteropServices.InAttribute()] double PositionY, 
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.DefaultParameterValueAttribute(0.00000)] double Direction, 
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.DefaultParameterValueAttribute(false)] bool UseDirection);
        
        /// <summary>
        /// Takes and returns nothing; its whole effect is on the COM side.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ClearSelection();
        
        /// <summary>
        /// SegmentIndex is an int and SegmentOffset a double, both passed by value. Their valid
        /// ranges are set by the COM object, and nothing on the managed side checks them.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743823)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::VGCore.SnapPoint Edge(
                            [global::System.Runtime.InteropServices.InAttribute()] int SegmentIndex, 
                            [global::System.Runtime.InteropServices.InAttribute()] double SegmentOffset);
        
        /// <summary>
        /// The only lookup here that takes no argument; the COM object alone decides which point it
        /// returns.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743824)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::VGCore.SnapPoint Auto();
    }
}
