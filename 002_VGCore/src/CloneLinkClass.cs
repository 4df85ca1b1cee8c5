/*
 * Wraps a creatable COM clone-link object whose single extern member, RestoreAllLinks, forwards to
 * the application with no arguments and no result.
 */
namespace VGCore
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("FCFD000E-7C8C-4859-BDB7-06F555C4AAF0"), ComImport, ClassInterface(ClassInterfaceType.None)]
    public class CloneLinkClass : IVGCloneLink, CloneLink
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000d)]
        public virtual extern void RestoreAllLinks();
    }
}
