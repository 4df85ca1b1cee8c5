/*
 * Declares the managed coclass for a COM import filter, with members to reset it, finish it, check
 * whether it has a dialog and show that dialog. The runtime forwards each extern member to the COM
 * object, and small sequential DispIds identify the members.
 */
namespace QuasaVia
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("F3150050-2C6D-4630-B100-8F6EE502AF96")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class ImportFilterClass : VGCore.ICyrofenImportFilter, ImportFilter
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        public virtual extern void Reset();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern void Finish();

        [DispId(3)]
        public virtual extern bool HasDialog
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// hWnd defaults to 0, so callers may leave out the window handle. The bool result is
        /// returned by the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern bool ShowDialog([In] int hWnd = 0);
    }
}
