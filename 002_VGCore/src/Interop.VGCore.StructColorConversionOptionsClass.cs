/*
 * Exposes one dispatch property, the color conversion handler, on a COM options object. It is read
 * through get_ColorConversionHandler and written through set_ColorConversionHandler, and both
 * calls are forwarded by the runtime.
 */
namespace VGCore {
    /// <summary>
    /// This class is a generated implementation of IVGStructColorConversionOptions that is the
    /// default interface for StructColorConversionOptionsClass.
    /// </summary>
    [global::System.Runtime.InteropServices.GuidAttribute("FCFD007F-7C8C-4859-BDB7-06F555C4AAF0")]
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public partial class StructColorConversionOptionsClass :
        IVGStructColorConversionOptions,
        StructColorConversionOptions {
        /// <summary>
        /// The getter and setter share DispId 1610743813 because they are the two halves of one
        /// dispatch property. The getter returns the handler as an interface reference.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::VGCore.IColorConversionHandler get_ColorConversionHandler();
        
        /// <summary>
        /// The setter takes the handler by ref, so C# callers must pass a variable rather than an
        /// expression. The value crosses as an IColorConversionHandler interface pointer.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_ColorConversionHandler(
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ref global::VGCore.IColorConversionHandler ppVal);
    }
}
