/*
 * Declares the managed coclass for a COM image object, so .NET code can create it by its class
 * GUID and call it through the VGCore.IVGImage and Image interfaces. Every member is extern and
 * marked InternalCall, so no managed body runs and the runtime forwards each call to the
 * underlying COM object. The DispId values let late-bound callers reach the same members by
 * dispatch ID.
 */
namespace QuasaVia
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with this Guid makes constructing the class create the COM object registered under
    /// that CLSID. ClassInterfaceType.None stops the runtime from generating a class interface, so
    /// members are reached through the implemented interfaces.
    /// </summary>
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("F31500C9-2C6D-4630-B100-8F6EE502AF96")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class ImageClass : VGCore.IVGImage, Image
    {
        [DispId(1610743808)]
        public virtual extern VGCore.cdrImageType Type
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [DispId(1610743809)]
        public virtual extern int Width
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [DispId(1610743810)]
        public virtual extern int Height
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// Pixel is an indexed COM property, so it appears as a get_Pixel method that takes the
        /// coordinates. The Color comes back as an interface pointer that is wrapped for managed
        /// use.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743811)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.Color get_Pixel([In] int x, [In] int y);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743812)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern VGCore.Image GetCopy();

        [DispId(1610743813)]
        public virtual extern bool ReadOnly
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [DispId(1610743814)]
        public virtual extern VGCore.ImageTiles Tiles
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// The destination and source rectangles are each given as an origin plus a width and
        /// height. MergeMode defaults to cdrMergeNormal, so callers may leave it out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743815)]
        public virtual extern void Blit([In] int DestX, [In] int DestY, [In] int DestWidth, [In] int DestHeight, [In] [MarshalAs(UnmanagedType.Interface)] VGCore.Image SrcImage, [In] int SrcX, [In] int SrcY, [In] int SrcWidth, [In] int SrcHeight, [In] VGCore.cdrMergeMode MergeMode = VGCore.cdrMergeMode.cdrMergeNormal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743816)]
        public virtual extern void FillArea([In] int x, [In] int y, [In] int Width, [In] int Height, [In] [MarshalAs(UnmanagedType.Interface)] VGCore.Color Color);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743817)]
        public virtual extern void FlipArea([In] int x, [In] int y, [In] int Width, [In] int Height, [In] VGCore.cdrFlipAxes Axes);
    }
}
