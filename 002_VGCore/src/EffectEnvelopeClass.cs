/*
 * Wraps a creatable COM envelope object that can take its envelope from a preset index, from
 * another envelope, or from a Shape or a Curve. CopyFrom works from object to object, while
 * CreateFrom, CopyFromShape and CopyFromCurve derive the envelope from geometry and report their
 * outcome as a bool. CopyFromShape and CopyFromCurve share one argument list, differing only in
 * the source type. Mode, KeepLines and CopyMode are positional, so a caller who wants to set only
 * CopyMode must also pass Mode and KeepLines or use named arguments.
 */
namespace VGCore
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The FCanCreate flag marks the type as creatable. None of the methods has a managed body; the
    /// runtime forwards each extern call to the COM object created from this Guid.
    /// </summary>
    [Guid("FCFD0033-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class EffectEnvelopeClass : EffectEnvelope, IVGEffectEnvelope
    {
        /// <summary>
        /// The index is forwarded unchanged as an int, and this wrapper applies no range check, so
        /// an invalid index is handled only by the COM object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743816)]
        public virtual extern void Select(
                        [System.Runtime.InteropServices.In()] 
                        int PresetIndex);

        /// <summary>
        /// Unlike CreateFrom, CopyFromShape and CopyFromCurve, this method returns void, so its
        /// outcome cannot be read from a return value; Source crosses as a COM interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743817)]
        public virtual extern void CopyFrom(
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] 
                        EffectEnvelope Source);

        /// <summary>
        /// FHidden is the hidden flag. Type-library browsers do not list CreateFrom, but it
        /// stays callable.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743818)]
        [System.Runtime.InteropServices.TypeLibFunc(TypeLibFuncFlags.FHidden)]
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
}
