namespace VGCore
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with this Guid binds the class to a COM coclass, and `new DuotoneClass()`
    /// activates the object registered under that CLSID, so the Guid must not change. FCanCreate
    /// marks the coclass creatable. ClassInterfaceType.None means no class interface is generated,
    /// so calls go through the listed interfaces. The other wrappers declared with these four
    /// attributes follow the same pattern.
    /// </summary>
    [Guid("FCFD0028-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class DuotoneClass : Duotone, IVGDuotone
    {
        /// <summary>
        /// Only a getter is declared, so Inks is read-only through this class. Each DispId must
        /// equal the one in the interface's type library, or late-bound calls reach the wrong
        /// member.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743815)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern DuotoneInk get_Inks(
                        [System.Runtime.InteropServices.In()] 
                        int Index);

        /// <summary>
        /// The copy arrives as an interface pointer (MarshalAs Interface) and is a separate COM
        /// object from this one.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743816)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern Duotone GetCopy();

        /// <summary>
        /// Duotone is passed as an interface pointer, and its state is assigned onto this object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743817)]
        public virtual extern void CopyAssign(
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] 
                        Duotone Duotone);

        [System.Runtime.InteropServices.DispId(1610743818)]
        public virtual extern void ResetOverprints();

        /// <summary>
        /// Under default COM marshaling the file name crosses as a BSTR and the result as a
        /// VARIANT_BOOL. A failing HRESULT surfaces as a COMException rather than as a false
        /// return.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743819)]
        public virtual extern bool Load(
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                        string FileName);

        [System.Runtime.InteropServices.DispId(1610743820)]
        public virtual extern bool Save(
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                        string FileName);
    }
}
