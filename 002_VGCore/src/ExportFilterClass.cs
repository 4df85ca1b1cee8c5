/*
 * Wraps an export filter coclass whose three extern methods use small explicit DispIds rather than
 * the large ones used by the other wrappers.
 */
namespace VGCore
{
    using System.Runtime.InteropServices;

    [Guid("FCFD003E-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class ExportFilterClass : ExportFilter, ICyrofenExportFilter
    {
        [System.Runtime.InteropServices.DispId(1)]
        public virtual extern void Reset();

        [System.Runtime.InteropServices.DispId(2)]
        public virtual extern void Finish();

        /// <summary>
        /// When hWnd is omitted, 0 is passed, and the bool result comes from the object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(4)]
        public virtual extern bool ShowDialog(
                        [System.Runtime.InteropServices.In()] 
                        int hWnd = 0);
    }
}
