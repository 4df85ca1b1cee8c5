/*
 * Declares a creatable COM hatch library object with a single parameterless Activate call.
 */
namespace VGCore
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Activate returns nothing, so a failure reported by the COM object reaches the caller only as
    /// an exception raised from the failing HRESULT.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.ClassInterface(ClassInterfaceType.None), System.Runtime.InteropServices.Guid("FCFD004D-7C8C-4859-BDB7-06F555C4AAF0"), System.Runtime.InteropServices.TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class HatchLibraryClass : IVGHatchLibrary, HatchLibrary
    {
        // Methods
        [System.Runtime.InteropServices.DispId(0x60020004), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Activate();
    }
}
