/*
 * Wraps a COM spread object for .NET and forwards a bounding-box read and a layer creation to it
 * under each member's DispId, keeping no managed state.
 */
namespace VGCore {
    /// <summary>
    /// This class is a generated implementation of IVGSpread that is the
    /// default interface for SpreadClass.
    /// </summary>
    [global::System.Runtime.InteropServices.GuidAttribute("FCFD007C-7C8C-4859-BDB7-06F555C4AAF0")]
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public partial class SpreadClass :
        IVGSpread,
        Spread {
        /// <summary>
        /// Returns position and size through four out doubles in one call. Callers must declare all
        /// four even if they need only some.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetBoundingBox(
                            out double x, 
                            out double y, 
                            out double Width, 
                            out double Height);
        
        /// <summary>
        /// Sends the layer name as a BSTR and returns the new Layer as a COM interface reference.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743827)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::VGCore.Layer CreateLayer(
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string LayerName);
    }
}
