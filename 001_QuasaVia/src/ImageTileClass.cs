/*
 * Declares the managed coclass for a COM image tile, which reports its edge coordinates, size and
 * byte-layout counts and lets its raw pixel data be read or replaced as an array. Every member is
 * an extern InternalCall stub, which the runtime forwards to the COM object selected by the class
 * GUID. The DispId attributes expose the same members to late-bound callers.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace QuasaVia
{
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("F31500CB-2C6D-4630-B100-8F6EE502AF96")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class ImageTileClass : VGCore.IVGImageTile, ImageTile
    {
        /// <summary>
        /// Left, Top, Right and Bottom are plain int edge values read from the COM object on each
        /// access.
        /// </summary>
        [DispId(1610743808)]
        public virtual extern int Left
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [DispId(1610743809)]
        public virtual extern int Top
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [DispId(1610743810)]
        public virtual extern int Right
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [DispId(1610743811)]
        public virtual extern int Bottom
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [DispId(1610743812)]
        public virtual extern int Width
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [DispId(1610743813)]
        public virtual extern int Height
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [DispId(1610743814)]
        public virtual extern int BytesPerTile
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [DispId(1610743815)]
        public virtual extern int BytesPerLine
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [DispId(1610743816)]
        public virtual extern int BytesPerPixel
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// get_PixelData and set_PixelData share one DispId because they are the get and put halves
        /// of a single COM property. The Array crosses the boundary as a SAFEARRAY.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743817)]
        public virtual extern Array get_PixelData();

        /// <summary>
        /// The array is passed by reference to match the COM signature of the property put.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743817)]
        public virtual extern void set_PixelData([In] ref Array pVal);

        [DispId(1610743819)]
        public virtual extern bool ReadOnly
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
    }
}
