/*
 * Declares the managed coclass for a COM collection of image tiles, which offers a count, indexed
 * access, first and last items, and enumeration. Because it also implements IEnumerable, a foreach
 * over it goes through GetEnumerator to the COM object's enumerator.
 */
using System;
using System.Collections.Generic;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace QuasaVia
{
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("F31500CA-2C6D-4630-B100-8F6EE502AF96")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class ImageTilesClass : VGCore.IVGImageTiles, ImageTiles, IEnumerable
    {
        [DispId(1610743808)]
        public virtual extern int Count
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// DispId 0 marks the COM default member, so late-bound callers can index the collection
        /// directly.
        /// </summary>
        [DispId(0)]
        public virtual extern VGCore.ImageTile this[[In] int Index]
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// DispId -4 is the standard COM new-enum member. The custom marshaler wraps the returned
        /// IEnumVARIANT as a managed IEnumerator, so foreach works.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();

        [DispId(1610743811)]
        public virtual extern VGCore.ImageTile First
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(1610743812)]
        public virtual extern VGCore.ImageTile Last
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }
}
