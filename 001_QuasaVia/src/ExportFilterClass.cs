/*
 * Wraps an export filter COM object as an interface plus a creatable coclass that share one Guid.
 * Unlike the effect wrappers, its dispatch ids run from 1 to 4: two plain methods, Reset and
 * Finish, then a read-only HasDialog flag and ShowDialog. All members are extern and forwarded to
 * the COM object, which holds any state between calls.
 */
namespace QuasaVia {

    /// <summary>
    /// Unlike the effect and ellipse interfaces, this one also carries a TypeLibType attribute. Its members
    /// come from VGCore.ICyrofenExportFilter.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.CoClassAttribute(typeof(ExportFilterClass))]
    [System.Runtime.InteropServices.GuidAttribute("F315003E-2C6D-4630-B100-8F6EE502AF96")]
    public interface ExportFilter : VGCore.ICyrofenExportFilter {
    }

    /// <summary>
    /// ComImport and FCanCreate let new create the COM object for this Guid;
    /// ClassInterfaceType.None keeps members reachable only through the implemented interfaces.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.GuidAttribute("F315003E-2C6D-4630-B100-8F6EE502AF96")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class ExportFilterClass : VGCore.ICyrofenExportFilter, ExportFilter {
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Reset();
        
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Finish();
        
        /// <summary>
        /// Read-only: only a getter exists, and SpecialName marks it as the accessor of a HasDialog
        /// property.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool get_HasDialog();
        
        /// <summary>
        /// hWnd is optional with a default of 0, so a C# caller can write ShowDialog() and 0 is
        /// passed; the bool result comes back from the COM object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool ShowDialog([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(0)] int hWnd);
    }
}
