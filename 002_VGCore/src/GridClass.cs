/*
 * Declares a creatable COM grid object with one call, SetFrequency, which takes separate
 * horizontal and vertical values as doubles.
 */
namespace VGCore
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The runtime's COM forwarding supplies the body of SetFrequency. GridX and GridY are passed
    /// by value, and nothing here checks their range.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.TypeLibType(TypeLibTypeFlags.FCanCreate), System.Runtime.InteropServices.Guid("FCFD0048-7C8C-4859-BDB7-06F555C4AAF0"), System.Runtime.InteropServices.ClassInterface(ClassInterfaceType.None)]
    public class GridClass : IVGGrid, Grid
    {
        // Methods
        [System.Runtime.InteropServices.DispId(0x60020008), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetFrequency([System.Runtime.InteropServices.In] double GridX, [System.Runtime.InteropServices.In] double GridY);
    }
}
