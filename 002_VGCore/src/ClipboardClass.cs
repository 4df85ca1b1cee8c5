/*
 * Wraps a creatable COM clipboard object whose extern members clear it and test whether data in a
 * named format is present.
 */
namespace VGCore
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None), Guid("FCFD000D-7C8C-4859-BDB7-06F555C4AAF0"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class ClipboardClass : IVGClipboard, Clipboard
    {
        [DispId(0x60020004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Clear();
        /// <summary>
        /// FormatName crosses as a BSTR, and the VARIANT_BOOL result becomes a .NET bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020005)]
        public virtual extern bool DataPresent([MarshalAs(UnmanagedType.BStr), In] string FormatName);
    }
}
