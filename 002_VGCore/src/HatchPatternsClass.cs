/*
 * Declares an enumerable COM collection of hatch patterns that also offers a parameterless Reset
 * call.
 */
namespace VGCore
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// IEnumerable together with the DispId(-4) enumerator lets foreach walk the patterns, and the
    /// custom marshaler adapts IEnumVARIANT to IEnumerator.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibType(TypeLibTypeFlags.FCanCreate), System.Runtime.InteropServices.Guid("FCFD004F-7C8C-4859-BDB7-06F555C4AAF0"), System.Runtime.InteropServices.ClassInterface(ClassInterfaceType.None), System.Runtime.InteropServices.ComImport]
    public class HatchPatternsClass : IVGHatchPatterns, HatchPatterns, System.Collections.IEnumerable
    {
        // Methods
        [System.Runtime.InteropServices.DispId(-4)][return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")][System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        /// <summary>
        /// This Reset is a COM method at DispId 0x60020003. It is distinct from IEnumerator.Reset
        /// on the enumerator that GetEnumerator returns.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020003), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Reset();
    }
}
