/*
 * Wraps a COM-creatable character style object in a class with no fields. The runtime forwards its
 * one bodiless accessor to the COM side, which returns a Style marshaled as an interface pointer.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace QuasaVia
{
    [ComImport]
    [Guid("F315008D-2C6D-4630-B100-8F6EE502AF96")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class StyleCharacterClass : VGCore.IVGStyleCharacter, StyleCharacter
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743808)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.Style get_Style();
    }
}
