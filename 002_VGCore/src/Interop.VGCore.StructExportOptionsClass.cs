/*
 * Exposes the export area of a COM export options object as one dispatch property, read through
 * get_ExportArea and written through set_ExportArea.
 */
namespace VGCore {
    /// <summary>
    /// This class is a generated implementation of IVGStructExportOptions that is the
    /// default interface for StructExportOptionsClass.
    /// </summary>
    [global::System.Runtime.InteropServices.GuidAttribute("FCFD0081-7C8C-4859-BDB7-06F555C4AAF0")]
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public partial class StructExportOptionsClass :
        IVGStructExportOptions,
        StructExportOptions {
        /// <summary>
        /// Shares DispId 1610743834 with set_ExportArea as the get half of one property. The area
        /// comes back as a Rect interface reference.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743834)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::VGCore.Rect get_ExportArea();
        
        /// <summary>
        /// Takes the Rect by ref, so callers pass a variable holding a Rect. The Rect crosses as a
        /// COM interface pointer, not as a value-type struct.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743834)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_ExportArea(
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ref global::VGCore.Rect ppVal);
    }
}
