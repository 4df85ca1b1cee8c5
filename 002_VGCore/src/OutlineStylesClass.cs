/*
 * Wraps a COM collection of outline styles. Callers can enumerate it, add a blank or a given
 * style, remove one by index, and call Save, each through a DispId-bound extern stub.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;
namespace VGCore
{
    [ComImport()]
    [Guid("FCFD005C-7C8C-4859-BDB7-06F555C4AAF0")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class OutlineStylesClass : IVGOutlineStyles, OutlineStyles, System.Collections.IEnumerable
    {
        /// <summary>
        /// DispId -4 together with the enumerator marshaler exposes IEnumVARIANT as IEnumerator, so
        /// foreach can iterate the styles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", MarshalCookie = "")]
        [DispId(-4)]
        public virtual extern System.Collections.IEnumerator GetEnumerator();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743813)]
        public virtual extern OutlineStyle Add();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743814)]
        public virtual extern void Remove(int Index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743815)]
        public virtual extern void Save();

        /// <summary>
        /// Add takes no argument, while AddStyle takes an existing OutlineStyle; both return the
        /// OutlineStyle that the COM collection gives back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743816)]
        public virtual extern OutlineStyle AddStyle([MarshalAs(UnmanagedType.Interface)] OutlineStyle Style);
    }
}
