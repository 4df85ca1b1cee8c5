/*
 * Wraps a COM coclass for PostScript screen options. Callers can select an option by name, set
 * angle and frequency, look up a name by index, reset, or call UserAssign, and each call is
 * dispatched to the COM object by DispId.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;
namespace VGCore
{
    /// <summary>
    /// The DefaultMember attribute names Index, so Visual Basic and reflection-based late binding
    /// treat Index as the default member.
    /// </summary>
    [ComImport()]
    [Guid("FCFD006C-7C8C-4859-BDB7-06F555C4AAF0")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [DefaultMember("Index")]
    public class PSScreenOptionsClass : IVGPSScreenOptions, PSScreenOptions
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743814)]
        public virtual extern bool Select([MarshalAs(UnmanagedType.BStr)] string Name);

        /// <summary>
        /// IndexOrName is marshaled as a VARIANT, so an index or a name can be passed in the same
        /// parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743815)]
        public virtual extern bool SetProperties([MarshalAs(UnmanagedType.Struct)] object IndexOrName, double Angle, int Frequency);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(1610743816)]
        public virtual extern string NameByIndex(int Index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743817)]
        public virtual extern void Reset();

        /// <summary>
        /// 0 is sent as ParentWindowHandle when the caller omits it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743818)]
        public virtual extern bool UserAssign(int ParentWindowHandle = 0);
    }
}
