/*
 * Wraps the import resample options COM object, giving three read-only values, FileName, FilterID
 * and CustomData, and four read-write integers, Width, Height, DpiX and DpiY. Every member is
 * extern and forwarded to the COM object, so nothing is cached here.
 */
namespace QuasaVia
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Wrapper for the resample options coclass. It uses the same ComImport, creatable and
    /// no-class-interface rules as StructImportOptionsClass.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("F3150086-2C6D-4630-B100-8F6EE502AF96")]
    public class StructImportResampleOptionsClass : VGCore.IStructImportResampleOptions, StructImportResampleOptions
    {
        
        /// <summary>
        /// FileName comes back marshaled as a BSTR and arrives as a managed string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string get_FileName();
        
        /// <summary>
        /// FilterID and CustomData have getters only, so each takes a single id: 1610743809 and
        /// 1610743810.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        public virtual extern int get_FilterID();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        public virtual extern int get_CustomData();
        
        /// <summary>
        /// Width starts the read-write pairs at 1610743811. From here the ids step by two, so
        /// Height is 1610743813 and 1610743812 is unused.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        public virtual extern int get_Width();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        public virtual extern void set_Width([System.Runtime.InteropServices.InAttribute()] int pVal);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        public virtual extern int get_Height();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        public virtual extern void set_Height([System.Runtime.InteropServices.InAttribute()] int pVal);
        
        /// <summary>
        /// DpiX and DpiY are set independently, and nothing here ties either one to Width or Height
        /// or checks for zero or negative values.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        public virtual extern int get_DpiX();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        public virtual extern void set_DpiX([System.Runtime.InteropServices.InAttribute()] int pVal);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        public virtual extern int get_DpiY();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        public virtual extern void set_DpiY([System.Runtime.InteropServices.InAttribute()] int pVal);
    }
}
