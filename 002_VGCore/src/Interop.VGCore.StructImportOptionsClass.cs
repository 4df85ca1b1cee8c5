/*
 * Exposes two handler properties of a COM import options object, a crop handler and a resample
 * handler. Each is a get_/set_ pair sharing one DispId, and the runtime routes both halves to the
 * COM object.
 */
namespace VGCore {
    /// <summary>
    /// This class is a generated implementation of IVGStructImportOptions that is the
    /// default interface for StructImportOptionsClass.
    /// </summary>
    [global::System.Runtime.InteropServices.GuidAttribute("FCFD0085-7C8C-4859-BDB7-06F555C4AAF0")]
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public partial class StructImportOptionsClass :
        IVGStructImportOptions,
        StructImportOptions {
        /// <summary>
        /// The get half of the crop handler property; it shares DispId 1610743828 with
        /// set_CropHandler.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743828)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::VGCore.IImportCropHandler get_CropHandler();
        
        /// <summary>
        /// Takes the handler by ref, so callers pass a variable of type IImportCropHandler, which
        /// crosses as a COM interface pointer.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743828)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_CropHandler(
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ref global::VGCore.IImportCropHandler ppVal);
        
        /// <summary>
        /// The get half of the resample handler property under DispId 1610743830, which
        /// set_ResampleHandler also uses.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743830)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::VGCore.IImportResampleHandler get_ResampleHandler();
        
        /// <summary>
        /// Uses the same by-ref convention as set_CropHandler, taking a variable of type
        /// IImportResampleHandler.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743830)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_ResampleHandler(
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ref global::VGCore.IImportResampleHandler ppVal);
    }
}
