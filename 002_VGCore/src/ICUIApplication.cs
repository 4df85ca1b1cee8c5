/*
 * Declares a COM interface for registering and unregistering named data sources through a factory
 * object. It also creates helper objects (image lists, screen rectangles, bitmap images and status
 * text) and looks up localized strings. RegisterDataSource and UnregisterDataSource are matched by
 * the same DataSourceName string, and CreateDataSourceFactory produces the factory type that
 * registration expects.
 */
namespace VGCore
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The flags mark a dual, dispatchable interface. Members follow the COM vtable order, so they
    /// must not be reordered or removed.
    /// </summary>
    [ComImport, Guid("9CEE000A-42A0-5980-43A3-7AA71461482C"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface ICUIApplication
    {
        /// <summary>
        /// CategoryList is marked Optional with no default value, and AutoCreateInstance defaults
        /// to false. The outcome comes back from COM as a bool.
        /// </summary>
        [DispId(0x60020001), MethodImpl(MethodImplOptions.InternalCall)]
        bool RegisterDataSource([In, MarshalAs(UnmanagedType.BStr)] string DataSourceName, [MarshalAs(UnmanagedType.Interface), In] ICUIDataSourceFactory Factory, [In, MarshalAs(UnmanagedType.BStr), Optional] string CategoryList, [In] bool AutoCreateInstance = false);
        /// <summary>
        /// Takes only the name used at registration and reports its outcome as a bool.
        /// </summary>
        [DispId(0x60020002), MethodImpl(MethodImplOptions.InternalCall)]
        bool UnregisterDataSource([In, MarshalAs(UnmanagedType.BStr)] string DataSourceName);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020003)][return: MarshalAs(UnmanagedType.Interface)]
        ImageList CreateImageList();
        /// <summary>
        /// FrameWork is read-only: only a getter is declared, and it returns an interface pointer.
        /// </summary>
        [DispId(0x60020004)]
        FrameWork FrameWork { [return: MarshalAs(UnmanagedType.Interface)][MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020004)] get; }
        /// <summary>
        /// Takes four ints, named Left, Top, Width and Height, and returns a ScreenRect interface.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020005)]
        ScreenRect CreateScreenRect([In] int Left, [In] int Top, [In] int Width, [In] int Height);
        /// <summary>
        /// ImageData is a VARIANT marked Optional, so omitting it sends a missing-argument value.
        /// MaxSize defaults to 0.
        /// </summary>
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)]
        BitmapImage CreateBitmapImage([In, Optional, MarshalAs(UnmanagedType.Struct)] object ImageData, [In] int MaxSize = 0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020007)][return: MarshalAs(UnmanagedType.Interface)]
        StatusText CreateStatusText();
        /// <summary>
        /// Takes a string key in the parameter named Guid and returns the text as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020008)][return: MarshalAs(UnmanagedType.BStr)]
        string LoadLocalizedString([In, MarshalAs(UnmanagedType.BStr)] string Guid);
        /// <summary>
        /// The factory object is passed as IDispatch, so any late-bound COM object can be supplied.
        /// The result is typed as ICUIDataSourceFactory, the same type RegisterDataSource accepts.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020009)][return: MarshalAs(UnmanagedType.Interface)]
        ICUIDataSourceFactory CreateDataSourceFactory([In, MarshalAs(UnmanagedType.IDispatch)] object DataSourceFactoryObject);
    }
}
