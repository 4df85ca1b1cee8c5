/*
 * Wraps a COM document collection and declares only GetEnumerator. Its dispatch id -4 and
 * enumerator marshaler let foreach walk the documents, while the rest comes from the Documents and
 * IVGDocuments interfaces it implements.
 */
namespace VGCore
{
    using System.Runtime.InteropServices;

    [Guid("FCFD0027-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class DocumentsClass : Documents, IVGDocuments, System.Collections.IEnumerable
    {
        [System.Runtime.InteropServices.DispId(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
}
