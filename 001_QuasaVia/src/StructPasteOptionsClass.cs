/*
 * Wraps a COM-creatable paste options object in a class with no fields. Its single bodiless
 * accessor is forwarded by the runtime to the COM object and returns the color conversion options
 * as a VGCore interface.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace QuasaVia
{
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("F3150089-2C6D-4630-B100-8F6EE502AF96")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class StructPasteOptionsClass : VGCore.IVGStructPasteOptions, StructPasteOptions
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743808)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.StructColorConversionOptions get_ColorConversionOptions();
    }
}
