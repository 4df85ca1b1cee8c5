/*
 * Wraps a creatable COM blend object: Split returns a Shape for a step number, the two Fuse calls
 * report their outcome as bool, and CopyFrom takes settings from another blend.
 */
namespace VGCore
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid is the CLSID used when the class is constructed, and ClassInterfaceType.None means
    /// the runtime exposes no class interface, so members are reached through the declared
    /// interfaces.
    /// </summary>
    [Guid("FCFD002D-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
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
}
