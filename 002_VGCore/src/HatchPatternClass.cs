/*
 * Declares a COM hatch pattern that can be moved with SetOrigin, read back with GetOrigin,
 * reconfigured in one call with SetProperties, or acted on by the parameterless Reset and Delete
 * calls. SetProperties uses the same parameter names and trailing defaults as
 * HatchFill.AddPattern, so values used when adding a pattern can be applied again to an existing
 * one.
 */
namespace VGCore
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [System.Runtime.InteropServices.TypeLibType(TypeLibTypeFlags.FCanCreate), System.Runtime.InteropServices.Guid("FCFD004E-7C8C-4859-BDB7-06F555C4AAF0"), System.Runtime.InteropServices.ClassInterface(ClassInterfaceType.None), System.Runtime.InteropServices.ComImport]
    public class HatchPatternClass : IVGHatchPattern, HatchPattern
    {
        // Methods
        [System.Runtime.InteropServices.DispId(0x6002000e), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Delete();
        /// <summary>
        /// Both origin coordinates are passed by value; GetOrigin returns the same pair through out
        /// parameters.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6002000f), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetOrigin([System.Runtime.InteropServices.In] double OriginX, [System.Runtime.InteropServices.In] double OriginY);
        [System.Runtime.InteropServices.DispId(0x60020010), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetOrigin(out double OriginX, out double OriginY);
        /// <summary>
        /// Angle, Shift, OriginX and OriginY are VARIANTs marked Optional, so when one is omitted
        /// C# sends a missing-argument value rather than 0. Spacing is a plain double that defaults
        /// to 0.0. The trailing defaults match AddPattern: Width -1.0, null Color and Style,
        /// DashDotLength -1.0, and PenWidth 0.0.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020011), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetProperties([System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(UnmanagedType.Struct), System.Runtime.InteropServices.In] object Angle, [System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.DefaultParameterValue(0.0), System.Runtime.InteropServices.In] double Spacing, [System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(UnmanagedType.Struct), System.Runtime.InteropServices.In] object Shift, [System.Runtime.InteropServices.MarshalAs(UnmanagedType.Struct), System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.In] object OriginX, [System.Runtime.InteropServices.MarshalAs(UnmanagedType.Struct), System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.In] object OriginY, [System.Runtime.InteropServices.In] double Width = -1.0, [System.Runtime.InteropServices.MarshalAs(UnmanagedType.Interface), System.Runtime.InteropServices.In] Color Color = null, [System.Runtime.InteropServices.MarshalAs(UnmanagedType.Interface), System.Runtime.InteropServices.In] OutlineStyle Style = null, [System.Runtime.InteropServices.In] double DashDotLength = -1.0, [System.Runtime.InteropServices.In] double PenWidth = 0.0);
        /// <summary>
        /// Takes no arguments and returns nothing; any failure surfaces as an exception raised from
        /// the HRESULT.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020012), System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Reset();
    }
}
