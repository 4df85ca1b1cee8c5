/*
 * Wrapper over a COM coclass holding PDF publishing settings. It can reset them, load or save them
 * under a name, run ShowDialog, and publish to a file, with each method forwarded to COM by
 * DispId.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;
namespace VGCore
{
    [ComImport()]
    [Guid("1AF50001-1359-11D7-93DA-0090275861FC")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class PDFVBASettingsClass : IPDFVBASettings, PDFVBASettings
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743808)]
        public virtual extern void Reset();

        /// <summary>
        /// Load and Save take the setting name as a BSTR and return a bool result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743809)]
        public virtual extern bool Load([MarshalAs(UnmanagedType.BStr)] string SettingName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743810)]
        public virtual extern bool Save([MarshalAs(UnmanagedType.BStr)] string SettingName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743811)]
        public virtual extern bool ShowDialog();

        /// <summary>
        /// Restricted in the type library, so macro clients are not meant to call it; FileName
        /// crosses as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743812)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        public virtual extern void PublishToPDF([MarshalAs(UnmanagedType.BStr)] string FileName);
    }
}
