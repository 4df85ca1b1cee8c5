/*
 * Wraps the twister distortion effect as a COM interface and a creatable coclass that share one
 * Guid, and the runtime forwards the class's extern members to the COM object. It exposes
 * Application, a distortion Parent and a single read-write double Angle, and nothing is stored in
 * managed code.
 */
namespace QuasaVia {

    /// <summary>
    /// The interface adds no members; CoClass ties it to EffectTwisterDistortionClass, whose Guid
    /// it repeats.
    /// </summary>
    [System.Runtime.InteropServices.CoClassAttribute(typeof(EffectTwisterDistortionClass))]
    [System.Runtime.InteropServices.GuidAttribute("F315003A-2C6D-4630-B100-8F6EE502AF96")]
    public interface EffectTwisterDistortion : VGCore.IVGEffectTwisterDistortion {
    }

    /// <summary>
    /// Constructing this class creates the COM object registered under its Guid; with
    /// ClassInterfaceType.None, members are reached through the two implemented interfaces.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.GuidAttribute("F315003A-2C6D-4630-B100-8F6EE502AF96")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class EffectTwisterDistortionClass : VGCore.IVGEffectTwisterDistortion, EffectTwisterDistortion {
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.Application get_Application();
        
        /// <summary>
        /// Returns VGCore.EffectDistortion, like the push-pull wrapper, not the VGCore.Effect that
        /// the text-on-path wrapper returns.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.EffectDistortion get_Parent();
        
        /// <summary>
        /// Angle is a double, read and written under the same DispId, 1610743810; no range or unit
        /// is enforced here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern double get_Angle();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_Angle([System.Runtime.InteropServices.InAttribute()] double pVal);
    }
}
