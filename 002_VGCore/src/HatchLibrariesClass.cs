/*
 * Declares an enumerable COM collection of hatch libraries, with a Find call that looks up a
 * single HatchLibrary by its name.
 */
namespace VGCore
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Callers reach members through IVGHatchLibraries or HatchLibraries, and IEnumerable adds
    /// foreach support.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(ClassInterfaceType.None), System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("FCFD004C-7C8C-4859-BDB7-06F555C4AAF0"), System.Runtime.InteropServices.TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class HatchLibrariesClass : IVGHatchLibraries, HatchLibraries, System.Collections.IEnumerable
    {
        // Methods
        [return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.Interface)][System.Runtime.InteropServices.DispId(0x60020002), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern HatchLibrary Find([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// DispId(-4) is the COM new-enum member. EnumeratorToEnumVariantMarshaler adapts the
        /// returned IEnumVARIANT so that foreach works on this class in C#.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-4)][return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")][System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
}
