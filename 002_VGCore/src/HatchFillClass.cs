/*
 * Declares a COM hatch fill with paired getters and setters for fill scale and line scale. A fill
 * is built pattern by pattern with AddPattern, stored into a named library with AddToLibrary, or
 * replaced by choosing a stored hatch with Select. AddPattern returns the HatchPattern it added,
 * so the caller can adjust that pattern further through its own interface.
 */
namespace VGCore
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [System.Runtime.InteropServices.TypeLibType(TypeLibTypeFlags.FCanCreate), System.Runtime.InteropServices.Guid("FCFD004A-7C8C-4859-BDB7-06F555C4AAF0"), System.Runtime.InteropServices.ClassInterface(ClassInterfaceType.None), System.Runtime.InteropServices.ComImport]
    public class HatchFillClass : IVGHatchFill, HatchFill
    {
        // Methods
        [System.Runtime.InteropServices.DispId(0x60020014), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetNoBackColor();
        /// <summary>
        /// Fill scale is written and read through two separate calls, at DispIds 0x60020015 and
        /// 0x60020016, rather than through one property.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020015), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetFillScale([System.Runtime.InteropServices.In] double FillScale);
        /// <summary>
        /// Returns the fill scale as a plain double with no managed conversion.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020016), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern double GetFillScale();
        /// <summary>
        /// Line scale uses its own setter and getter pair, separate from fill scale, so each can be
        /// changed without touching the other.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020017), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetLineScale([System.Runtime.InteropServices.In] double LineScale);
        /// <summary>
        /// Returns the line scale as a plain double.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020018), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern double GetLineScale();
        /// <summary>
        /// Only Angle and Spacing are required. Width and DashDotLength default to -1.0, PenWidth
        /// and the shift and origin values default to 0.0, and Color and Style default to null,
        /// which marshals as a null interface pointer. For example, AddPattern(45, 0.1) sends Shift
        /// 0, origin (0, 0), Width -1, DashDotLength -1, PenWidth 0, and no color or style.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.Interface)][System.Runtime.InteropServices.DispId(0x60020019), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern HatchPattern AddPattern([System.Runtime.InteropServices.In] double Angle, [System.Runtime.InteropServices.In] double Spacing, [System.Runtime.InteropServices.In] double Shift = 0.0, [System.Runtime.InteropServices.In] double OriginX = 0.0, [System.Runtime.InteropServices.In] double OriginY = 0.0, [System.Runtime.InteropServices.In] double Width = -1.0, [System.Runtime.InteropServices.MarshalAs(UnmanagedType.Interface), System.Runtime.InteropServices.In] Color Color = null, [System.Runtime.InteropServices.MarshalAs(UnmanagedType.Interface), System.Runtime.InteropServices.In] OutlineStyle Style = null, [System.Runtime.InteropServices.In] double DashDotLength = -1.0, [System.Runtime.InteropServices.In] double PenWidth = 0.0);
        /// <summary>
        /// HatchName is marked Optional with no default value, so AddToLibrary can be called with
        /// the library name alone.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6002001a), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AddToLibrary([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(UnmanagedType.BStr)] string LibraryName, [System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(UnmanagedType.BStr), System.Runtime.InteropServices.In] string HatchName);
        /// <summary>
        /// HatchNameOrIndex is marshaled as a VARIANT (UnmanagedType.Struct), so one slot can carry
        /// either a string or a number. BackColor defaults to null, the three bool flags default to
        /// false, and FillScale, LineScale, FillAngle and FillSkew all default to 0.0.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6002001b), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Select([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(UnmanagedType.BStr)] string LibraryName, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(UnmanagedType.Struct)] object HatchNameOrIndex, [System.Runtime.InteropServices.MarshalAs(UnmanagedType.Interface), System.Runtime.InteropServices.In] Color BackColor = null, [System.Runtime.InteropServices.In] bool TransformWithShape = false, [System.Runtime.InteropServices.In] bool ScaleLinesWithShape = false, [System.Runtime.InteropServices.In] bool UseWorldCoordinates = false, [System.Runtime.InteropServices.In] double FillScale = 0.0, [System.Runtime.InteropServices.In] double LineScale = 0.0, [System.Runtime.InteropServices.In] double FillAngle = 0.0, [System.Runtime.InteropServices.In] double FillSkew = 0.0);
    }
}
