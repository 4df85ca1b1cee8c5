/*
 * Exposes a COM collection of outline styles to .NET. Every member is an extern call that the
 * runtime routes to the underlying COM object, which does the reading by index, counting,
 * enumerating, adding and removing, so the managed side holds no state of its own.
 */
namespace QuasaVia
{
    using System;
    using System.Collections;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Security.Permissions;
    using VGCore;

    /// <summary>
    /// The Guid is the COM class identifier used to create the object, and ClassInterfaceType.None
    /// means callers reach it only through the interfaces it lists.
    /// </summary>
    [ComImport, Guid("F315005C-2C6D-4630-B100-8F6EE502AF96"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class OutlineStylesClass : IVGOutlineStyles, OutlineStyles, IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020000), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Application get_Application();
        [DispId(0x60020001), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Application get_Parent();
        /// <summary>
        /// DispId 0 makes Item the default member for late-bound callers.
        /// </summary>
        [DispId(0), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern OutlineStyle get_Item([In] int Index);
        /// <summary>
        /// DispId -4 is the standard new-enumerator id, and the custom marshaler wraps the COM
        /// enumerator as an IEnumerator so foreach works over the collection.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        [DispId(0x60020004), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int get_Count();
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern OutlineStyle Add();
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Remove([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020007)]
        public virtual extern void Save();
        /// <summary>
        /// Unlike Add, this takes an existing style as its argument and returns a style from the
        /// collection.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020008)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern OutlineStyle AddStyle([In, MarshalAs(UnmanagedType.Interface)] OutlineStyle Style);
    }
}
