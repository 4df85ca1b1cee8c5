/*
 * Wraps a creatable COM collection of effects whose only declared member hands out an enumerator.
 */
namespace VGCore
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// IEnumerable is implemented alongside IVGEffects so C# can iterate the collection with
    /// foreach.
    /// </summary>
    [Guid("FCFD0038-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class EffectsClass : Effects, IVGEffects, System.Collections.IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard enumerator dispatch id, and the custom marshaler turns the
        /// IEnumVARIANT returned by the COM object into a .NET IEnumerator that yields each element
        /// as an object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
}
