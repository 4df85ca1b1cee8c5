/*
 * Wraps a creatable COM object whose one declared member resets its crop envelope, with no
 * arguments or result.
 */
namespace VGCore
{
    using System.Runtime.InteropServices;

    [Guid("FCFD003D-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class EPSClass : EPS, IVGEPS
    {
        [System.Runtime.InteropServices.DispId(1610743812)]
        public virtual extern void ResetCropEnvelope();
    }
}
