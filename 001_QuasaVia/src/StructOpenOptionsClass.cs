/*
 * Wraps the open options COM object with a read-write integer CodePage and a read-only
 * ColorConversionOptions object, both forwarded to the COM object.
 */
namespace QuasaVia
{
    using System.Runtime.InteropServices;

    [System.Runtime.InteropServices.TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("F3150087-2C6D-4630-B100-8F6EE502AF96")]
    public class StructOpenOptionsClass : VGCore.IVGStructOpenOptions, StructOpenOptions
    {
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        public virtual extern int get_CodePage();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        public virtual extern void set_CodePage([System.Runtime.InteropServices.InAttribute()] int pVal);
        
        /// <summary>
        /// Returns a COM interface at 1610743810, two above CodePage: the CodePage get/set pair
        /// takes 1610743808, and 1610743809 goes unused.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern VGCore.StructColorConversionOptions get_ColorConversionOptions();
    }
}
