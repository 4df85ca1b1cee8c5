/*
 * Wraps a COM collection of snap points that managed code can enumerate, grow, shrink, search,
 * move, delete, and add to or remove from the selection. Each extern method is forwarded by the
 * runtime to the COM object under its DispId, and the class itself stores nothing. Add, Remove and
 * RemoveByReference report back with a bool, Find returns a SnapPoint looked up by a reference
 * string, and GetEnumerator lets foreach walk the members.
 */
namespace VGCore {
    /// <summary>
    /// This class is a generated implementation of IVGSnapPointRange that is the
    /// default interface for SnapPointRangeClass.
    /// </summary>
    [global::System.Runtime.InteropServices.GuidAttribute("FCFD007A-7C8C-4859-BDB7-06F555C4AAF0")]
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public partial class SnapPointRangeClass :
        IVGSnapPointRange,
        SnapPointRange,
        global::System.Collections.IEnumerable {
        /// <summary>
        /// Applies one pair of offsets to the whole range in a single COM call, instead of a
        /// managed loop calling SnapPoint.Move on each member.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Move(
                            [global::System.Runtime.InteropServices.InAttribute()] double OffsetX, 
                            [global::System.Runtime.InteropServices.InAttribute()] double OffsetY);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Delete();
        
        /// <summary>
        /// Uses the standard COM enumerator dispatch number -4 and the same custom marshaler as the
        /// other collections here. The COM enumerator becomes an IEnumerator, so foreach yields
        /// each member typed as object.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(-4)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern global::System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// The SnapPoint crosses as a COM interface pointer. The bool result is the COM side's
        /// answer on whether the point was added, so callers check it rather than assume success.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool Add(
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] global::VGCore.SnapPoint SnapPoint);
        
        /// <summary>
        /// Removes by position rather than by object. The int is passed by value, its base and
        /// valid range are set by the COM side, and the bool result reports the outcome.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool Remove(
                            [global::System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        /// Removes by a reference string marshaled as a BSTR. Find takes the same kind of key, so a
        /// string used with Find can be passed here.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool RemoveByReference(
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string ReferenceData);
        
        /// <summary>
        /// Looks up a member by the same kind of BSTR reference string that RemoveByReference
        /// takes, and returns it as a SnapPoint interface reference.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::VGCore.SnapPoint Find(
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string ReferenceData);
        
        /// <summary>
        /// CreateSelection, AddToSelection and RemoveFromSelection take no arguments and return
        /// nothing. Their effect shows only in the selection state that the COM object keeps.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void CreateSelection();
        
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void AddToSelection();
        
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void RemoveFromSelection();
        
        /// <summary>
        /// Both parameters have C# default values, so callers may pass neither, one or both. An
        /// omitted Direction sends -9999 and an omitted UsesDirection sends cdrUndefined, and these
        /// literal values are what reach COM. A bare ChangeDirection() call therefore sends (-9999,
        /// cdrUndefined).
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ChangeDirection(
                            [global::System.Runtime.InteropServices.InAttribute()] double Direction = -9999, 
                            [global::System.Runtime.InteropServices.InAttribute()] global::VGCore.cdrTriState UsesDirection = global::VGCore.cdrTriState.cdrUndefined);
        
        /// <summary>
        /// Takes a single bool for the whole range; there is no per-point argument.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetAutoSnap(
                            [global::System.Runtime.InteropServices.InAttribute()] bool AutoSnap);
    }
}
