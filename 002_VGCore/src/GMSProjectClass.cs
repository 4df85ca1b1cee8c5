/*
 * Declares a creatable COM project object with one parameterless Unload call, reached through the
 * IVGGMSProject and GMSProject interfaces.
 */
namespace VGCore
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// DefaultMember("Name") marks Name as the default member for late-bound callers. Unload has no
    /// managed body and runs inside the COM object.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("FCFD00BA-7C8C-4859-BDB7-06F555C4AAF0"), System.Reflection.DefaultMember("Name"), System.Runtime.InteropServices.TypeLibType(TypeLibTypeFlags.FCanCreate), System.Runtime.InteropServices.ClassInterface(ClassInterfaceType.None)]
    public class GMSProjectClass : IVGGMSProject, GMSProject
    {
        // Methods
        [System.Runtime.InteropServices.DispId(0x60020004), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Unload();
    }
}
