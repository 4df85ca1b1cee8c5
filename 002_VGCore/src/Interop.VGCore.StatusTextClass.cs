/*
 * Forwards two status text updates, a caption string and a bitmap, to a COM object. Both methods
 * are externs routed by the runtime under their DispIds.
 */
namespace VGCore {
    /// <summary>
    /// This class is a generated implementation of ICUIStatusText that is the
    /// default interface for StatusTextClass.
    /// </summary>
    [global::System.Runtime.InteropServices.GuidAttribute("FCFD1017-7C8C-4859-BDB7-06F555C4AAF0")]
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public partial class StatusTextClass :
        ICUIStatusText,
        StatusText {
        /// <summary>
        /// Text is marshaled as a BSTR. Nothing is returned, so a failing HRESULT from the COM call
        /// surfaces only as an exception.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetCaptionText(
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Text);
        
        /// <summary>
        /// Takes a BitmapImage passed as a COM interface pointer, not a .NET bitmap, so the image
        /// must already be a VGCore object.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetBitmap(
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] global::VGCore.BitmapImage Bitmap);
    }
}
