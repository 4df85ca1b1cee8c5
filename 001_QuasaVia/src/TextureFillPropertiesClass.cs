/*
 * Wraps a COM collection of VGCore.TextureFillProperty items that can be counted, looked up or
 * enumerated with foreach. Each member is an extern runtime call to the wrapped object, and
 * nothing here changes the collection.
 */
namespace QuasaVia
{
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport, Guid("F31500A7-2C6D-4630-B100-8F6EE502AF96"), ClassInterface(ClassInterfaceType.None)]
    public class TextureFillPropertiesClass : VGCore.IVGTextureFillProperties, TextureFillProperties, IEnumerable
    {
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
        public virtual extern int get_Count();
        /// <summary>
        /// IndexOrName is an object marshaled as a COM VARIANT, which carries the value's runtime
        /// type with it, so this one method accepts either a number or a string as the key.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.TextureFillProperty get_Item([MarshalAs(UnmanagedType.Struct), In] object IndexOrName);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
    }
}
