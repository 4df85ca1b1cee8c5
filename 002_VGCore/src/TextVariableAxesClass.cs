/*
 * Wraps a COM collection of variable-font axes. Its only managed member is the enumerator, whose
 * COM enumerator is adapted so that foreach can walk the axes.
 */
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace VGCore
{
    /// <summary>
    /// CoClass: TextVariableAxes
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("FCFD00CF-7C8C-4859-BDB7-06F555C4AAF0")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class TextVariableAxesClass :
        TextVariableAxes,
        IVGTextVariableAxes,
        IEnumerable
    {
        /// <summary>
        /// Uses dispatch id -4, the COM new-enumerator id. The EnumeratorToEnumVariantMarshaler
        /// turns the returned IEnumVARIANT into an IEnumerator.
        /// </summary>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef = typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        public virtual extern IEnumerator GetEnumerator();
    }
}
