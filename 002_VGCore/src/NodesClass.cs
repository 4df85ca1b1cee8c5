/*
 * Runtime-callable wrapper for a COM node collection. Constructing it asks COM to create the
 * coclass with the Guid below, and each extern member forwards through the object's interface, so
 * no node logic runs in managed code. Enumeration and the three range queries return objects
 * produced entirely on the COM side.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;
namespace VGCore
{
    [ComImport()]
    [Guid("FCFD0057-7C8C-4859-BDB7-06F555C4AAF0")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class NodesClass : IVGNodes, Nodes, System.Collections.IEnumerable
    {
        /// <summary>
        /// DispId -4 marks the standard new-enum member, and the custom marshaler turns the
        /// returned IEnumVARIANT into an IEnumerator, which is what lets foreach walk the nodes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", MarshalCookie = "")]
        [DispId(-4)]
        public virtual extern System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// IndexArray crosses as a SAFEARRAY of VARIANTs passed by reference, so the callee may
        /// replace the array the caller holds; AllExcluding takes it the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743813)]
        public virtual extern NodeRange Range([In] ref object[] IndexArray);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743814)]
        public virtual extern NodeRange All();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743815)]
        public virtual extern NodeRange AllExcluding([In] ref object[] IndexArray);
    }
}
