/*
 * Makes a COM collection of spreads enumerable from .NET; the runtime fetches the enumerator from
 * the COM object each time GetEnumerator is called.
 */
namespace VGCore {
    /// <summary>
    /// This class is a generated implementation of IVGSpreads that is the
    /// default interface for SpreadsClass.
    /// </summary>
    [global::System.Runtime.InteropServices.GuidAttribute("FCFD007D-7C8C-4859-BDB7-06F555C4AAF0")]
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public partial class SpreadsClass :
        IVGSpreads,
        Spreads,
        global::System.Collections.IEnumerable {
        /// <summary>
        /// Uses DispId -4, the COM standard enumerator number, with a custom marshaler that adapts
        /// the COM enumerator into an IEnumerator. This lets foreach walk SpreadsClass, yielding
        /// each element as object.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(-4)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern global::System.Collections.IEnumerator GetEnumerator();
    }
}
