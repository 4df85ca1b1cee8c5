/*
 * Declares an enumerable COM collection of hatch fills with a lookup by name. Find returns the
 * general Fill interface rather than a hatch-specific type.
 */
namespace VGCore
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// foreach uses the DispId(-4) enumerator, which the custom marshaler converts from
    /// IEnumVARIANT into a managed IEnumerator.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibType(TypeLibTypeFlags.FCanCreate), System.Runtime.InteropServices.ClassInterface(ClassInterfaceType.None), System.Runtime.InteropServices.Guid("FCFD004B-7C8C-4859-BDB7-06F555C4AAF0"), System.Runtime.InteropServices.ComImport]
    public class HatchFillsClass : IVGHatchFills, HatchFills, System.Collections.IEnumerable
    {
        // Methods
        [System.Runtime.InteropServices.DispId(-4)][return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")][System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        /// <summary>
        /// The name is sent to COM as a BSTR, and the result comes back as an interface pointer
        /// typed as Fill.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.Interface)][System.Runtime.InteropServices.DispId(0x60020003), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern Fill Find([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(UnmanagedType.BStr)] string Name);
    }
}
