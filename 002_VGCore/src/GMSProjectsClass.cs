/*
 * Declares a COM collection of projects. Callers can enumerate it with foreach and add to it by
 * loading an existing file or by creating a new named project. Load and Create both return a
 * GMSProject interface, so callers work with the new entry through that interface rather than
 * through this class.
 */
namespace VGCore
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Implementing IEnumerable lets C# foreach over the collection. The DispId(-4) GetEnumerator
    /// is the COM DISPID_NEWENUM member, and the custom marshaler wraps the returned IEnumVARIANT
    /// as a managed IEnumerator.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("FCFD00BB-7C8C-4859-BDB7-06F555C4AAF0"), System.Runtime.InteropServices.TypeLibType(TypeLibTypeFlags.FCanCreate), System.Runtime.InteropServices.ClassInterface(ClassInterfaceType.None)]
    public class GMSProjectsClass : IVGGMSProjects, GMSProjects, System.Collections.IEnumerable
    {
        // Methods
        [System.Runtime.InteropServices.DispId(-4)][return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")][System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        /// <summary>
        /// CopyFile and ForAllUsers default to false, so Load(path) needs only the file name. Both
        /// flags are passed by value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020003)][return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.Interface)][System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern GMSProject Load([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(UnmanagedType.BStr)] string FileName, [System.Runtime.InteropServices.In] bool CopyFile = false, [System.Runtime.InteropServices.In] bool ForAllUsers = false);
        /// <summary>
        /// Create orders its parameters differently from Load: ForAllUsers comes before FileName.
        /// FileName is marked Optional with no default value, unlike ForAllUsers, which defaults to
        /// false.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020004)][return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.Interface)][System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern GMSProject Create([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.DefaultParameterValue(false), System.Runtime.InteropServices.In] bool ForAllUsers, [System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(UnmanagedType.BStr), System.Runtime.InteropServices.In] string FileName);
    }
}
