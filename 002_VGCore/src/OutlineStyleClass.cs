/*
 * Wraps a COM outline-style coclass and exposes one indexed property, GapLength, as a get_/set_
 * method pair. Both share DispId 1610743813 because a COM property's get and put use the same
 * dispatch id.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;
namespace VGCore
{
    [ComImport()]
    [Guid("FCFD005B-7C8C-4859-BDB7-06F555C4AAF0")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class OutlineStyleClass : IVGOutlineStyle, OutlineStyle
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743813)]
        public virtual extern int get_GapLength(int Index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743813)]
        public virtual extern void set_GapLength(int Index, int pVal);
    }
}
