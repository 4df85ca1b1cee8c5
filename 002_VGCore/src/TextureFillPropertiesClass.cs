/*
 * Wraps a COM collection of texture fill properties. Its single member is an enumerator that the
 * runtime forwards and adapts for foreach.
 */
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace VGCore
{
    /// <summary>
    /// CoClass: TextureFillProperties
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("FCFD00A7-7C8C-4859-BDB7-06F555C4AAF0")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class TextureFillPropertiesClass :
        TextureFillProperties,
        IVGTextureFillProperties,
        IEnumerable
    {
        #region Methods

        /// <summary>
        /// Dispatch id -4 marks the new-enumerator member, and the custom marshaler converts the
        /// COM enumerator into an IEnumerator.
        /// </summary>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef = typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        public virtual extern IEnumerator GetEnumerator();

        #endregion
    }
}
