namespace VGCore
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with this Guid binds the class to a COM coclass, and `new DuotoneClass()`
    /// activates the object registered under that CLSID, so the Guid must not change. TypeLibType 2
    /// marks the coclass creatable. ClassInterface 0 (None) means no class interface is generated,
    /// so calls go through the listed interfaces. Every class in this file follows the same
    /// pattern.
    /// </summary>
    [Guid("FCFD0028-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType((short) 2)]
    [ClassInterface((short) 0)]
    [ComImport()]
    public class DuotoneClass : Duotone, IVGDuotone
    {
        /// <summary>
        /// Only a getter is declared, so Inks is read-only through this class. Each DispId must
        /// equal the one in the interface's type library, or late-bound calls reach the wrong
        /// member.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743815)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern DuotoneInk get_Inks(
                        [System.Runtime.InteropServices.In()] 
                        int Index);

        /// <summary>
        /// The copy arrives as an interface pointer (MarshalAs Interface) and is a separate COM
        /// object from this one.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743816)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern Duotone GetCopy();

        /// <summary>
        /// Duotone is passed as an interface pointer, and its state is assigned onto this object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743817)]
        public virtual extern void CopyAssign(
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] 
                        Duotone Duotone);

        [System.Runtime.InteropServices.DispId(1610743818)]
        public virtual extern void ResetOverprints();

        /// <summary>
        /// Under default COM marshaling the file name crosses as a BSTR and the result as a
        /// VARIANT_BOOL. A failing HRESULT surfaces as a COMException rather than as a false
        /// return.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743819)]
        public virtual extern bool Load(
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                        string FileName);

        [System.Runtime.InteropServices.DispId(1610743820)]
        public virtual extern bool Save(
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                        string FileName);
    }

    [Guid("FCFD0029-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType((short) 2)]
    [ClassInterface((short) 0)]
    [ComImport()]
    public class DuotoneInkClass : DuotoneInk, IVGDuotoneInk
    {
        [System.Runtime.InteropServices.DispId(1610743813)]
        public virtual extern int get_HandleY(
                        [System.Runtime.InteropServices.In()] 
                        int Index);

        /// <summary>
        /// This shares DispId 1610743813 with get_HandleY because both are halves of one indexed
        /// property. Giving them different ids would split the property for late-bound callers.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743813)]
        public virtual extern void set_HandleY(
                        [System.Runtime.InteropServices.In()] 
                        int Index,
                        [System.Runtime.InteropServices.In()] 
                        int pVal);

        [System.Runtime.InteropServices.DispId(1610743815)]
        public virtual extern int AddHandle(
                        [System.Runtime.InteropServices.In()] 
                        int x,
                        [System.Runtime.InteropServices.In()] 
                        int y);

        [System.Runtime.InteropServices.DispId(1610743816)]
        public virtual extern bool RemoveHandle(
                        [System.Runtime.InteropServices.In()] 
                        int Index);

        [System.Runtime.InteropServices.DispId(1610743817)]
        public virtual extern int FindHandle(
                        [System.Runtime.InteropServices.In()] 
                        int x,
                        [System.Runtime.InteropServices.In()] 
                        int y);

        [System.Runtime.InteropServices.DispId(1610743818)]
        public virtual extern bool Load(
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                        string FileName);

        [System.Runtime.InteropServices.DispId(1610743819)]
        public virtual extern bool Save(
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                        string FileName);

        [System.Runtime.InteropServices.DispId(1610743820)]
        public virtual extern int get_CurveLevel(
                        [System.Runtime.InteropServices.In()] 
                        int Index);

        [System.Runtime.InteropServices.DispId(1610743821)]
        public virtual extern void Reset();

        /// <summary>
        /// The result is a SAFEARRAY whose element type is chosen by the COM object, so the
        /// elements have to be cast at the call site.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743822)]
        public virtual extern System.Array GetCurveLevels();

        /// <summary>
        /// Like GetCurveLevels, this returns an untyped System.Array filled on the COM side.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743823)]
        public virtual extern System.Array GetHandles();

        /// <summary>
        /// HandleArray is marshaled as a VARIANT, so an array passed here crosses inside it as a
        /// SAFEARRAY. If NumElements is left out, -1 is sent.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743824)]
        public virtual extern void PutHandles(
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] 
                        object HandleArray,
                        [System.Runtime.InteropServices.In()] 
                        int NumElements = -1);
    }

    [Guid("FCFD002A-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType((short) 2)]
    [ClassInterface((short) 0)]
    [ComImport()]
    public class DuotoneOverprintClass : DuotoneOverprint, IVGDuotoneOverprint
    {
        [System.Runtime.InteropServices.DispId(1610743818)]
        public virtual extern void Reset();

        [System.Runtime.InteropServices.DispId(1610743819)]
        public virtual extern void SetValues(
                        [System.Runtime.InteropServices.In()] 
                        int Cyan,
                        [System.Runtime.InteropServices.In()] 
                        int Magenta,
                        [System.Runtime.InteropServices.In()] 
                        int Yellow,
                        [System.Runtime.InteropServices.In()] 
                        int Black);
    }

    [Guid("FCFD003D-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType((short) 2)]
    [ClassInterface((short) 0)]
    [ComImport()]
    public class EPSClass : EPS, IVGEPS
    {
        [System.Runtime.InteropServices.DispId(1610743812)]
        public virtual extern void ResetCropEnvelope();
    }

    [Guid("FCFD002D-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType((short) 2)]
    [ClassInterface((short) 0)]
    [ComImport()]
    public class EffectBlendClass : EffectBlend, IVGEffectBlend
    {
        /// <summary>
        /// The resulting Shape is returned as an interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743851)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern Shape Split(
                        [System.Runtime.InteropServices.In()] 
                        int StepNo);

        [System.Runtime.InteropServices.DispId(1610743852)]
        public virtual extern bool FuseStart();

        [System.Runtime.InteropServices.DispId(1610743853)]
        public virtual extern bool FuseEnd();

        [System.Runtime.InteropServices.DispId(1610743854)]
        public virtual extern bool CopyFrom(
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] 
                        EffectBlend Source);
    }

    [Guid("FCFD002C-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType((short) 2)]
    [ClassInterface((short) 0)]
    [ComImport()]
    public class EffectClass : Effect, IVGEffect
    {
        [System.Runtime.InteropServices.DispId(1610743823)]
        public virtual extern void Clear();

        /// <summary>
        /// The resulting ShapeRange is returned as an interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743824)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ShapeRange Separate();
    }

    [Guid("FCFD0031-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType((short) 2)]
    [ClassInterface((short) 0)]
    [ComImport()]
    public class EffectDistortionClass : EffectDistortion, IVGEffectDistortion
    {
        [System.Runtime.InteropServices.DispId(1610743822)]
        public virtual extern void CenterDistortion();
    }

    [Guid("FCFD0032-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType((short) 2)]
    [ClassInterface((short) 0)]
    [ComImport()]
    public class EffectDropShadowClass : EffectDropShadow, IVGEffectDropShadow
    {
        [System.Runtime.InteropServices.DispId(1610743832)]
        public virtual extern void SetOffset(
                        [System.Runtime.InteropServices.In()] 
                        double OffsetX,
                        [System.Runtime.InteropServices.In()] 
                        double OffsetY);
    }

    [Guid("FCFD0033-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType((short) 2)]
    [ClassInterface((short) 0)]
    [ComImport()]
    public class EffectEnvelopeClass : EffectEnvelope, IVGEffectEnvelope
    {
        [System.Runtime.InteropServices.DispId(1610743816)]
        public virtual extern void Select(
                        [System.Runtime.InteropServices.In()] 
                        int PresetIndex);

        [System.Runtime.InteropServices.DispId(1610743817)]
        public virtual extern void CopyFrom(
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] 
                        EffectEnvelope Source);

        /// <summary>
        /// TypeLibFunc 64 is the hidden flag. Type-library browsers do not list CreateFrom, but it
        /// stays callable.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743818)]
        [System.Runtime.InteropServices.TypeLibFunc((short)(64))]
        public virtual extern bool CreateFrom(
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] 
                        Shape Shape);

        /// <summary>
        /// When the caller omits them, Mode becomes Putty, KeepLines becomes false and CopyMode
        /// becomes Center, taken from the DefaultParameterValue entries. CornerIndices has no
        /// default and crosses as a VARIANT (UnmanagedType.Struct).
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743819)]
        public virtual extern bool CopyFromShape(
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] 
                        Shape Source,
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional(), System.Runtime.InteropServices.DefaultParameterValue(cdrEnvelopeMode.cdrEnvelopePutty)] 
                        cdrEnvelopeMode Mode,
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional(), System.Runtime.InteropServices.DefaultParameterValue(false)] 
                        bool KeepLines,
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional(), System.Runtime.InteropServices.DefaultParameterValue(cdrEnvelopeCopyMode.cdrEnvelopeCenter)] 
                        cdrEnvelopeCopyMode CopyMode,
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] 
                        object CornerIndices);

        /// <summary>
        /// This takes the same optional arguments and defaults as CopyFromShape, but the source is
        /// a Curve rather than a Shape.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743820)]
        public virtual extern bool CopyFromCurve(
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] 
                        Curve Source,
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional(), System.Runtime.InteropServices.DefaultParameterValue(cdrEnvelopeMode.cdrEnvelopePutty)] 
                        cdrEnvelopeMode Mode,
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional(), System.Runtime.InteropServices.DefaultParameterValue(false)] 
                        bool KeepLines,
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional(), System.Runtime.InteropServices.DefaultParameterValue(cdrEnvelopeCopyMode.cdrEnvelopeCenter)] 
                        cdrEnvelopeCopyMode CopyMode,
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] 
                        object CornerIndices);
    }

    [Guid("FCFD0034-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType((short) 2)]
    [ClassInterface((short) 0)]
    [ComImport()]
    public class EffectExtrudeClass : EffectExtrude, IVGEffectExtrude
    {
        [System.Runtime.InteropServices.DispId(1610743842)]
        public virtual extern cdrExtrudeLightPosition get_LightPosition(
                        [System.Runtime.InteropServices.In()] 
                        int Index);

        /// <summary>
        /// get_LightPosition and set_LightPosition form one indexed property, so their DispIds have
        /// to stay equal.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743842)]
        public virtual extern void set_LightPosition(
                        [System.Runtime.InteropServices.In()] 
                        int Index,
                        [System.Runtime.InteropServices.In()] 
                        cdrExtrudeLightPosition pVal);

        [System.Runtime.InteropServices.DispId(1610743844)]
        public virtual extern int get_LightIntensity(
                        [System.Runtime.InteropServices.In()] 
                        int Index);

        /// <summary>
        /// This pairs with get_LightIntensity the same way LightPosition pairs its getter and
        /// setter, so the two must keep one DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743844)]
        public virtual extern void set_LightIntensity(
                        [System.Runtime.InteropServices.In()] 
                        int Index,
                        [System.Runtime.InteropServices.In()] 
                        int pVal);

        [System.Runtime.InteropServices.DispId(1610743852)]
        public virtual extern void Rotate(
                        [System.Runtime.InteropServices.In()] 
                        double AngleX,
                        [System.Runtime.InteropServices.In()] 
                        double AngleY,
                        [System.Runtime.InteropServices.In()] 
                        double AngleZ);

        [System.Runtime.InteropServices.DispId(1610743853)]
        public virtual extern void SetBevel(
                        [System.Runtime.InteropServices.In()] 
                        double Depth,
                        [System.Runtime.InteropServices.In()] 
                        double Angle,
                        [System.Runtime.InteropServices.In()] 
                        bool ShowBevelOnly);

        [System.Runtime.InteropServices.DispId(1610743854)]
        public virtual extern void SetLight(
                        [System.Runtime.InteropServices.In()] 
                        int Index,
                        [System.Runtime.InteropServices.In()] 
                        cdrExtrudeLightPosition Position,
                        [System.Runtime.InteropServices.In()] 
                        int LightIntensity);

        [System.Runtime.InteropServices.DispId(1610743855)]
        public virtual extern void CopyFrom(
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] 
                        EffectExtrude Source);
    }

    [Guid("FCFD00CC-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType((short) 2)]
    [ClassInterface((short) 0)]
    [ComImport()]
    public class EffectInnerShadowClass : EffectInnerShadow, IVGEffectInnerShadow
    {
        [System.Runtime.InteropServices.DispId(1610743824)]
        public virtual extern void SetOffset(
                        [System.Runtime.InteropServices.In()] 
                        double OffsetX,
                        [System.Runtime.InteropServices.In()] 
                        double OffsetY);
    }

    [Guid("FCFD0035-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType((short) 2)]
    [ClassInterface((short) 0)]
    [ComImport()]
    public class EffectLensClass : EffectLens, IVGEffectLens
    {
        [System.Runtime.InteropServices.DispId(1610743810)]
        public virtual extern void Freeze();

        [System.Runtime.InteropServices.DispId(1610743811)]
        public virtual extern void Unfreeze();

        /// <summary>
        /// The resulting ShapeRange is returned as an interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743812)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ShapeRange Ungroup();
    }

    /// <summary>
    /// IEnumerable is implemented alongside IVGEffects so C# can iterate the collection with
    /// foreach.
    /// </summary>
    [Guid("FCFD0038-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType((short) 2)]
    [ClassInterface((short) 0)]
    [ComImport()]
    public class EffectsClass : Effects, IVGEffects, System.Collections.IEnumerable
    {
        [System.Runtime.InteropServices.DispId(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }

    [Guid("FCFD003C-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType((short) 2)]
    [ClassInterface((short) 0)]
    [ComImport()]
    public class EllipseClass : Ellipse, IVGEllipse
    {
        [System.Runtime.InteropServices.DispId(1610743824)]
        public virtual extern void SetCenterPosition(
                        [System.Runtime.InteropServices.In()] 
                        double PositionX,
                        [System.Runtime.InteropServices.In()] 
                        double PositionY);

        /// <summary>
        /// Both coordinates come back through out parameters in a single call, so the caller needs
        /// no intermediate object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743825)]
        public virtual extern void GetCenterPosition(
                        out double PositionX,
                        out double PositionY);

        [System.Runtime.InteropServices.DispId(1610743826)]
        public virtual extern void SetRadius(
                        [System.Runtime.InteropServices.In()] 
                        double HRadius,
                        [System.Runtime.InteropServices.In()] 
                        double VRadius = 0);

        /// <summary>
        /// Both radii come back through out parameters in one call, matching the pair accepted by
        /// SetRadius.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743827)]
        public virtual extern void GetRadius(
                        out double HRadius,
                        out double VRadius);
    }

    [Guid("FCFD003E-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType((short) 2)]
    [ClassInterface((short) 0)]
    [ComImport()]
    public class ExportFilterClass : ExportFilter, ICyrofenExportFilter
    {
        /// <summary>
        /// This interface numbers its DispIds 1, 2 and 4 instead of the large type-library values
        /// used by the other classes. The numbers must stay as declared for late binding to find
        /// these members.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1)]
        public virtual extern void Reset();

        [System.Runtime.InteropServices.DispId(2)]
        public virtual extern void Finish();

        [System.Runtime.InteropServices.DispId(4)]
        public virtual extern bool ShowDialog(
                        [System.Runtime.InteropServices.In()] 
                        int hWnd = 0);
    }

    [Guid("FCFD003F-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType((short) 2)]
    [ClassInterface((short) 0)]
    [ComImport()]
    public class ExtrudeVanishingPointClass : ExtrudeVanishingPoint, IVGExtrudeVanishingPoint
    {
        /// <summary>
        /// Source crosses as an interface pointer, so it has to be an EffectExtrude object the COM
        /// side can take.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743817)]
        public virtual extern bool Share(
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] 
                        EffectExtrude Source);
    }

    /// <summary>
    /// IEnumerable sits next to IVGDocuments so foreach works over the document list.
    /// </summary>
    [Guid("FCFD0027-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType((short) 2)]
    [ClassInterface((short) 0)]
    [ComImport()]
    public class DocumentsClass : Documents, IVGDocuments, System.Collections.IEnumerable
    {
        /// <summary>
        /// This uses the same enumerator wiring as Effects: DispId -4 plus
        /// EnumeratorToEnumVariantMarshaler lets foreach walk the document list.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
}
