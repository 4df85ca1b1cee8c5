/*
 * Wraps a COM coclass for on-screen text. Text, color, pixel offset and position are set through
 * separate extern calls, and Show and Hide control visibility, each dispatched to the COM object
 * by DispId.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;
namespace VGCore
{
    [ComImport()]
    [Guid("FCFD00BE-7C8C-4859-BDB7-06F555C4AAF0")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class OnScreenTextClass : IVGOnScreenText, OnScreenText
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743808)]
        public virtual extern void Show();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743809)]
        public virtual extern void Hide();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743810)]
        public virtual extern void SetTextColor(int Color);

        /// <summary>
        /// When align, xRef or yRef are omitted, the compiler inserts cdrLeftOnScreenText, 0.5 and
        /// 0.5 at the call site; Text crosses as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743811)]
        public virtual extern void SetTextAndPosition([MarshalAs(UnmanagedType.BStr)] string Text, double x, double y, cdrOnScreenTextAlign align = cdrOnScreenTextAlign.cdrLeftOnScreenText, double xRef = 0.5, double yRef = 0.5);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743812)]
        public virtual extern void SetText([MarshalAs(UnmanagedType.BStr)] string Text);

        /// <summary>
        /// Unlike the double coordinates elsewhere in this class, the offset is given as whole
        /// ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743813)]
        public virtual extern void SetPixelOffset(int x, int y);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743814)]
        public virtual extern void UpdatePosition(double x, double y);
    }
}
