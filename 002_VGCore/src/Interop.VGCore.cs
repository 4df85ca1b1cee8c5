namespace VGCore
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// With ComImport and this Guid, "new" activates the COM class with that CLSID. The extern
    /// members get no C# body; the runtime forwards each call through the matching COM interface. A
    /// failing HRESULT surfaces as a COMException.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), ComImport, Guid("FCFD0005-7C8C-4859-BDB7-06F555C4AAF0"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class ArrowHeadClass : IVGArrowHead, ArrowHead
    {
        /// <summary>
        /// The result is an interface pointer wrapped in a runtime callable wrapper, not a new
        /// ArrowHeadClass instance.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020006)]
        public virtual extern ArrowHead BindToDocument([MarshalAs(UnmanagedType.Interface), In] Document Document);
        /// <summary>
        /// The COM VARIANT_BOOL result is converted to a .NET bool.
        /// </summary>
        [DispId(0x60020007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool CompareWith([MarshalAs(UnmanagedType.Interface), In] ArrowHead ArrowHead);
    }

    [TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("FCFD0006-7C8C-4859-BDB7-06F555C4AAF0"), ClassInterface(ClassInterfaceType.None), ComImport]
    public class ArrowHeadOptionsClass : IVGArrowHeadOptions, ArrowHeadOptions
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000f)]
        public virtual extern void CopyAssign([MarshalAs(UnmanagedType.Interface), In] ArrowHeadOptions Source);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020010), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern ArrowHeadOptions GetCopy();
        [DispId(0x6002000c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Flip([In] cdrFlipAxes Axes);
    }

    /// <summary>
    /// IEnumerable is implemented alongside the COM interfaces so the collection works directly
    /// with foreach.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport, Guid("FCFD0007-7C8C-4859-BDB7-06F555C4AAF0")]
    public class ArrowHeadsClass : IVGArrowHeads, ArrowHeads, IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard COM id for the new-enumerator member. The custom marshaler
        /// wraps the returned IEnumVARIANT as an IEnumerator, which is what lets foreach walk the
        /// collection. Change neither one on its own.
        /// </summary>
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern IEnumerator GetEnumerator();

        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020006)]
        public virtual extern ArrowHead Add([MarshalAs(UnmanagedType.Interface), In] ArrowHead ArrowHead);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern ArrowHead Replace([In] int Index, [MarshalAs(UnmanagedType.Interface), In] ArrowHead ArrowHead);
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Remove([In] int Index);
    }

    [TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport, Guid("FCFD000A-7C8C-4859-BDB7-06F555C4AAF0"), ClassInterface(ClassInterfaceType.None)]
    public class BSplineClass : IVGBSpline, BSpline
    {
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CopyAssign([MarshalAs(UnmanagedType.Interface), In] BSpline rhs);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern BSpline GetCopy();
        [DispId(0x60020003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void InsertControlPoint([In] int Index, [In] double x, [In] double y, [In] bool Clamped);
        /// <summary>
        /// A single x, y and Clamped set is passed for the whole insertion, so every one of the
        /// HowMany points gets the same values.
        /// </summary>
        [DispId(0x60020004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void InsertControlPoints([In] int Index, [In] int HowMany, [In] double x, [In] double y, [In] bool Clamped);
    }

    [TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), Guid("FCFD000B-7C8C-4859-BDB7-06F555C4AAF0"), ComImport]
    public class BSplineControlPointClass : IVGBSplineControlPoint, BSplineControlPoint
    {
        [DispId(0x60020009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetPosition([In] double x, [In] double y);
        [DispId(0x6002000a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetProperties([In] double x, [In] double y, [In] bool Clamped);
        /// <summary>
        /// The position comes back through the two out parameters. If the call throws, do not rely
        /// on them.
        /// </summary>
        [DispId(0x60020008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetPosition(out double x, out double y);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020007)]
        public virtual extern void Delete();
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Move([In] double x, [In] double y);
    }

    [TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport, ClassInterface(ClassInterfaceType.None), Guid("FCFD000C-7C8C-4859-BDB7-06F555C4AAF0")]
    public class BSplineControlPointsClass : IVGBSplineControlPoints, BSplineControlPoints, IEnumerable
    {
        /// <summary>
        /// This is the same enumerator bridge as the arrowhead collection. Keep DispId -4 and the
        /// marshaler together, or foreach over control points stops working.
        /// </summary>
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern IEnumerator GetEnumerator();
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Resize([In] int HowMany);
    }

    [Guid("FCFD0009-7C8C-4859-BDB7-06F555C4AAF0"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport]
    public class BitmapClass : IVGBitmap, Bitmap
    {
        /// <summary>
        /// Both strings are marshaled as BSTRs, and a null string crosses as a null BSTR.
        /// </summary>
        [DispId(0x6002000d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ApplyBitmapEffect([MarshalAs(UnmanagedType.BStr), In] string UndoString, [MarshalAs(UnmanagedType.BStr), In] string Command);
        [DispId(0x6002000e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Crop();
        /// <summary>
        /// These defaults are declared through attributes rather than "=", but they behave the
        /// same. Callers copy them into their call sites at compile time, so changing one needs
        /// those callers rebuilt. For example, 0x100 is 256. Palette travels by reference as a
        /// VARIANT, and C# lets callers of COM methods leave such ref arguments out.
        /// </summary>
        [DispId(0x60020014), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ConvertToPaletted([In] cdrImagePaletteType PaletteType, [In, Optional, DefaultParameterValue(cdrDitherType.cdrDitherNone)] cdrDitherType DitherType, [In, Optional, DefaultParameterValue(100)] int DitherIntensity, [In, Optional, DefaultParameterValue(0)] int Smoothing, [In, Optional, DefaultParameterValue(0x100)] int NumColors, [In, Optional, DefaultParameterValue(false)] bool ColorSensitive, [In, Optional, DefaultParameterValue(0xffffff)] int TargetColor, [DefaultParameterValue(500), In, Optional] int Importance, [In, Optional, DefaultParameterValue(300)] int Lightness, [DefaultParameterValue(300), Optional, In] int ToleranceA, [Optional, In, DefaultParameterValue(100)] int ToleranceB, [MarshalAs(UnmanagedType.Struct), In, Optional] ref object Palette);
        /// <summary>
        /// Leaving Options out passes a null interface pointer.
        /// </summary>
        [DispId(0x60020015), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ConvertToPaletted2([MarshalAs(UnmanagedType.Interface), In] StructPaletteOptions Options = null);
        [DispId(0x60020017), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ResetCropEnvelope();
        /// <summary>
        /// The Threshold default 0x80 is 128, and the HalftoneAngle default 0x2d is 45. Like every
        /// default here, they are baked into callers when those callers compile.
        /// </summary>
        [DispId(0x60020016), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ConvertToBW([In] cdrRenderType RenderType, [In] int Intensity = 100, [In] int Threshold = 0x80, [In] cdrHalftoneType Halftone = cdrHalftoneType.cdrHalftoneSquare, [In] int HalftoneAngle = 0x2d, [In] int HalftoneSize = 0);
        /// <summary>
        /// Alpha, OffsetX and OffsetY are optional. Omitting Alpha sends a null interface pointer.
        /// </summary>
        [DispId(0x60020023), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetImageData([MarshalAs(UnmanagedType.Interface), In] Image Image, [MarshalAs(UnmanagedType.Interface), In] Image Alpha = null, [In] int OffsetX = 0, [In] int OffsetY = 0);
        [DispId(0x6002001d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ConvertToDuotone([MarshalAs(UnmanagedType.Interface), In] Duotone Duotone);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020005)]
        public virtual extern void ResolveLink();
        /// <summary>
        /// The Smoothing default is -1, not 0. Smoothing and DetailLevelPercent are short, so their
        /// values must fit in -32768..32767.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020020), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern TraceSettings Trace([In] cdrTraceType TraceType, [In] short Smoothing = -1, [In] short DetailLevelPercent = 0, [In] cdrColorType ColorMode = cdrColorType.cdrColorMixed, [In] cdrPaletteID PaletteID = cdrPaletteID.cdrCustom, [In] int ColorCount = 0, [In] bool DeleteOriginalObject = false, [In] bool RemoveBackground = true, [In] bool RemoveEntireBackColor = false);
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UpdateLink();
        [DispId(0x60020007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Inflate([In] int Width, [In] int Height);
        /// <summary>
        /// Every argument is optional, so Resample() with no arguments is a valid call. Zeros are
        /// then passed through unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000b)]
        public virtual extern void Resample([In] int Width = 0, [In] int Height = 0, [In] bool AntiAlias = true, [In] double ResolutionX = 0d, [In] double ResolutionY = 0d);
        [DispId(0x6002000c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ConvertTo([In] cdrImageType Mode);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6002000a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern ExportFilter SaveAs([MarshalAs(UnmanagedType.BStr), In] string FileName, [In] cdrFilter Filter, [In] cdrCompressionType Compression = cdrCompressionType.cdrCompressionNone);
    }

    [ClassInterface(ClassInterfaceType.None), Guid("FCFD000D-7C8C-4859-BDB7-06F555C4AAF0"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class ClipboardClass : IVGClipboard, Clipboard
    {
        [DispId(0x60020004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Clear();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020005)]
        public virtual extern bool DataPresent([MarshalAs(UnmanagedType.BStr), In] string FormatName);
    }

    [TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("FCFD000E-7C8C-4859-BDB7-06F555C4AAF0"), ComImport, ClassInterface(ClassInterfaceType.None)]
    public class CloneLinkClass : IVGCloneLink, CloneLink
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000d)]
        public virtual extern void RestoreAllLinks();
    }
}
