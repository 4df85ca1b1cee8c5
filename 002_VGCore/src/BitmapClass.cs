/*
 * Wraps a COM bitmap object and exposes its image operations as extern runtime calls. These cover
 * effects and cropping; conversion to a paletted, black-and-white, duotone or other cdrImageType
 * mode; resampling and inflating; resolving and updating links; and replacing image data. It can
 * also trace into TraceSettings and save through an ExportFilter. Most conversion and resize calls
 * carry many optional parameters with defaults, so callers often pass only the first argument.
 */
namespace VGCore
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("FCFD0009-7C8C-4859-BDB7-06F555C4AAF0"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport]
    public class BitmapClass : IVGBitmap, Bitmap
    {
        /// <summary>
        /// Both strings are marshaled as COM BSTRs.
        /// </summary>
        [DispId(0x6002000d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ApplyBitmapEffect([MarshalAs(UnmanagedType.BStr), In] string UndoString, [MarshalAs(UnmanagedType.BStr), In] string Command);
        [DispId(0x6002000e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Crop();
        /// <summary>
        /// Every parameter after PaletteType is optional. The defaults send no dithering, intensity
        /// 100, smoothing 0, 256 colors, ColorSensitive false, TargetColor 16777215, Importance
        /// 500, Lightness 300, ToleranceA 300 and ToleranceB 100. Palette is passed by reference as
        /// a COM VARIANT.
        /// </summary>
        [DispId(0x60020014), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ConvertToPaletted([In] cdrImagePaletteType PaletteType, [In, Optional, DefaultParameterValue(cdrDitherType.cdrDitherNone)] cdrDitherType DitherType, [In, Optional, DefaultParameterValue(100)] int DitherIntensity, [In, Optional, DefaultParameterValue(0)] int Smoothing, [In, Optional, DefaultParameterValue(0x100)] int NumColors, [In, Optional, DefaultParameterValue(false)] bool ColorSensitive, [In, Optional, DefaultParameterValue(0xffffff)] int TargetColor, [DefaultParameterValue(500), In, Optional] int Importance, [In, Optional, DefaultParameterValue(300)] int Lightness, [DefaultParameterValue(300), Optional, In] int ToleranceA, [Optional, In, DefaultParameterValue(100)] int ToleranceB, [MarshalAs(UnmanagedType.Struct), In, Optional] ref object Palette);
        /// <summary>
        /// ConvertToPaletted2 takes its settings as one StructPaletteOptions object instead of a
        /// long argument list; Options may be left null.
        /// </summary>
        [DispId(0x60020015), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ConvertToPaletted2([MarshalAs(UnmanagedType.Interface), In] StructPaletteOptions Options = null);
        [DispId(0x60020017), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ResetCropEnvelope();
        /// <summary>
        /// Only RenderType is required. The defaults are Intensity 100, Threshold 128, a square
        /// halftone, HalftoneAngle 45 and HalftoneSize 0.
        /// </summary>
        [DispId(0x60020016), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ConvertToBW([In] cdrRenderType RenderType, [In] int Intensity = 100, [In] int Threshold = 0x80, [In] cdrHalftoneType Halftone = cdrHalftoneType.cdrHalftoneSquare, [In] int HalftoneAngle = 0x2d, [In] int HalftoneSize = 0);
        /// <summary>
        /// Alpha defaults to null and both offsets to 0, so SetImageData(img) sends the image with
        /// no separate alpha at offset 0, 0.
        /// </summary>
        [DispId(0x60020023), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetImageData([MarshalAs(UnmanagedType.Interface), In] Image Image, [MarshalAs(UnmanagedType.Interface), In] Image Alpha = null, [In] int OffsetX = 0, [In] int OffsetY = 0);
        [DispId(0x6002001d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ConvertToDuotone([MarshalAs(UnmanagedType.Interface), In] Duotone Duotone);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020005)]
        public virtual extern void ResolveLink();
        /// <summary>
        /// Smoothing and DetailLevelPercent are short rather than int, and Smoothing defaults to
        /// -1. A call with only TraceType sends mixed color mode, a custom palette, ColorCount 0,
        /// DeleteOriginalObject false, RemoveBackground true and RemoveEntireBackColor false.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020020), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern TraceSettings Trace([In] cdrTraceType TraceType, [In] short Smoothing = -1, [In] short DetailLevelPercent = 0, [In] cdrColorType ColorMode = cdrColorType.cdrColorMixed, [In] cdrPaletteID PaletteID = cdrPaletteID.cdrCustom, [In] int ColorCount = 0, [In] bool DeleteOriginalObject = false, [In] bool RemoveBackground = true, [In] bool RemoveEntireBackColor = false);
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UpdateLink();
        [DispId(0x60020007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Inflate([In] int Width, [In] int Height);
        /// <summary>
        /// All five parameters are optional, so Resample() sends width and height 0, AntiAlias true
        /// and both resolutions 0.0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000b)]
        public virtual extern void Resample([In] int Width = 0, [In] int Height = 0, [In] bool AntiAlias = true, [In] double ResolutionX = 0d, [In] double ResolutionY = 0d);
        [DispId(0x6002000c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ConvertTo([In] cdrImageType Mode);
        /// <summary>
        /// SaveAs returns an ExportFilter, and Compression defaults to cdrCompressionNone when left
        /// out.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6002000a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern ExportFilter SaveAs([MarshalAs(UnmanagedType.BStr), In] string FileName, [In] cdrFilter Filter, [In] cdrCompressionType Compression = cdrCompressionType.cdrCompressionNone);
    }
}
