/*
 * Wraps a COM texture fill with two extern stubs that the runtime forwards by dispatch id. One
 * chooses a texture by name, and the other sends an array of settings.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace VGCore
{
    /// <summary>
    /// CoClass: TextureFill
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("FCFD00A6-7C8C-4859-BDB7-06F555C4AAF0")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class TextureFillClass :
        TextureFill,
        IVGTextureFill
    {
        #region Methods

        /// <summary>
        /// Texture is required. Library is optional with no default value, so a C# caller that
        /// omits it sends a null BSTR.
        /// </summary>
        [DispId(1610743833)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Select([In, MarshalAs(UnmanagedType.BStr)] string Texture, [In, Optional, MarshalAs(UnmanagedType.BStr)] string Library);

        /// <summary>
        /// The array goes by reference, so the caller's variable may be replaced by the call. Its
        /// elements travel as VARIANTs.
        /// </summary>
        [DispId(1610743834)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetProperties([In] ref object[] SettingArray);

        #endregion
    }
}
