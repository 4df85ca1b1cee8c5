/*
 * Wraps a COM collection of words. Its only member is an enumerator stub that the runtime forwards
 * to the COM object, adapted so that foreach works.
 */
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace VGCore
{
    /// <summary>
    /// CoClass: TextWords
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("FCFD00A9-7C8C-4859-BDB7-06F555C4AAF0")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class TextWordsClass :
        TextWords,
        IVGTextWords,
        IEnumerable
    {
        #region Methods

        /// <summary>
        /// Uses dispatch id -4 together with the enumerator custom marshaler, so the COM
        /// IEnumVARIANT is surfaced as an IEnumerator.
        /// </summary>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef = typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        public virtual extern IEnumerator GetEnumerator();

        #endregion
    }
}
