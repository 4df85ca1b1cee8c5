/*
 * Wraps the COM outline coclass. Its methods set many outline settings in one call, copy an
 * outline from another Outline or compare against one, convert the outline to a Shape, and convert
 * it to and from a string. Each member is an extern stub dispatched by DispId, so all validation
 * and the meaning of each argument live in the COM object.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;
namespace VGCore
{
    [ComImport()]
    [Guid("FCFD005A-7C8C-4859-BDB7-06F555C4AAF0")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class OutlineClass : IVGOutline, Outline
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743812)]
        public virtual extern Shape ConvertToObject();

        /// <summary>
        /// Every parameter is optional. An omitted argument is sent as its listed default, for
        /// example Width -1, NibAngle -9999, NibStretch 0, the cdrUndefined tri-states and null for
        /// the interface arguments. The COM object decides how those values are treated.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743833)]
        public virtual extern void SetProperties(double Width = -1, [MarshalAs(UnmanagedType.Interface)] OutlineStyle Style = null, [MarshalAs(UnmanagedType.Interface)] Color Color = null, [MarshalAs(UnmanagedType.Interface)] ArrowHead StartArrow = null, [MarshalAs(UnmanagedType.Interface)] ArrowHead EndArrow = null, cdrTriState BehindFill = cdrTriState.cdrUndefined, cdrTriState ScaleWithShape = cdrTriState.cdrUndefined, cdrOutlineLineCaps LineCaps = cdrOutlineLineCaps.cdrOutlineUndefinedLineCaps, cdrOutlineLineJoin LineJoin = cdrOutlineLineJoin.cdrOutlineUndefinedLineJoin, double NibAngle = -9999, int NibStretch = 0, double DashDotLength = -1, double PenWidth = 0, double MiterLimit = 0);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743836)]
        public virtual extern Outline GetCopy();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743837)]
        public virtual extern void CopyAssign([MarshalAs(UnmanagedType.Interface)] Outline SourceOutline);

        /// <summary>
        /// ParentWindowHandle is carried as a 32-bit int, and 0 is sent when the caller gives none;
        /// the result comes back as a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743838)]
        public virtual extern bool UserAssign(int ParentWindowHandle = 0);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743840)]
        public virtual extern bool CompareWith([MarshalAs(UnmanagedType.Interface)] Outline Outline);

        /// <summary>
        /// Marked restricted in the type library, so macro clients are not meant to see it. The
        /// result arrives as a BSTR and is converted to a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(1610743843)]
        public virtual extern string ToString();

        /// <summary>
        /// Also restricted; it takes the string as a BSTR and reports its outcome as a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610743844)]
        public virtual extern bool StringAssign([MarshalAs(UnmanagedType.BStr)] string OutlineString);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743849)]
        public virtual extern void SetNoOutline();

        /// <summary>
        /// Takes the same parameters and defaults as SetProperties, plus Justification, which is
        /// sent as cdrOutlineJustificationUndefined when omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743856)]
        public virtual extern void SetPropertiesEx(double Width = -1, [MarshalAs(UnmanagedType.Interface)] OutlineStyle Style = null, [MarshalAs(UnmanagedType.Interface)] Color Color = null, [MarshalAs(UnmanagedType.Interface)] ArrowHead StartArrow = null, [MarshalAs(UnmanagedType.Interface)] ArrowHead EndArrow = null, cdrTriState BehindFill = cdrTriState.cdrUndefined, cdrTriState ScaleWithShape = cdrTriState.cdrUndefined, cdrOutlineLineCaps LineCaps = cdrOutlineLineCaps.cdrOutlineUndefinedLineCaps, cdrOutlineLineJoin LineJoin = cdrOutlineLineJoin.cdrOutlineUndefinedLineJoin, double NibAngle = -9999, int NibStretch = 0, double DashDotLength = -1, double PenWidth = 0, double MiterLimit = 0, cdrOutlineJustification Justification = cdrOutlineJustification.cdrOutlineJustificationUndefined);
    }
}
