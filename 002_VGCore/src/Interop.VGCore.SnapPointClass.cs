/*
 * Wraps a single COM snap point so managed code can read, set or shift its position, select it and
 * delete it. Each extern call is forwarded by the runtime to the COM object under its DispId, and
 * no state is kept on the managed side.
 */
namespace VGCore {
    /// <summary>
    /// This class is a generated implementation of IVGSnapPoint that is the
    /// default interface for SnapPointClass.
    /// </summary>
    [global::System.Runtime.InteropServices.GuidAttribute("FCFD0079-7C8C-4859-BDB7-06F555C4AAF0")]
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public partial class SnapPointClass :
        IVGSnapPoint,
        SnapPoint {
        /// <summary>
        /// Returns both coordinates through out parameters in one COM call instead of a return
        /// value. Callers declare two doubles and read them after the call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetPosition(
                            out double PositionX, 
                            out double PositionY);
        
        /// <summary>
        /// Takes absolute coordinates, whereas Move takes offsets. Both pass plain doubles by
        /// value, and nothing on the managed side converts or checks them.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743825)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetPosition(
                            [global::System.Runtime.InteropServices.InAttribute()] double PositionX, 
                            [global::System.Runtime.InteropServices.InAttribute()] double PositionY);
        
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743828)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void CreateSelection();
        
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743834)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Delete();
        
        /// <summary>
        /// The two offsets go to COM exactly as given. Nothing on the managed side turns them into
        /// an absolute position, which is the form SetPosition takes.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743835)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Move(
                            [global::System.Runtime.InteropServices.InAttribute()] double OffsetX, 
                            [global::System.Runtime.InteropServices.InAttribute()] double OffsetY);
    }
}
