/*
 * Declares a creatable COM class with a single method that takes two string names and an argument
 * array. It passes these to the COM object and returns whatever VARIANT the object produces.
 */
namespace VGCore
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// With ComImport and ClassInterfaceType.None, the runtime supplies each extern body and
    /// forwards the call to COM. The ref object[] Parameters array is marshaled in and out, so the
    /// callee can write values back into it.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibType(TypeLibTypeFlags.FCanCreate), System.Runtime.InteropServices.ClassInterface(ClassInterfaceType.None), System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("FCFD0047-7C8C-4859-BDB7-06F555C4AAF0")]
    public class GMSManagerClass : IVGGMSManager, GMSManager
    {
        // Methods
        [System.Runtime.InteropServices.DispId(0x60020001)][return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.Struct)][System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern object RunMacro([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(UnmanagedType.BStr)] string ModuleName, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(UnmanagedType.BStr)] string MacroName, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref object[] Parameters);
    }
}
