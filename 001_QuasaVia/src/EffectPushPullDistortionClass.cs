/*
 * Exposes the push-pull distortion effect of the host application's COM object model as a managed
 * class whose members are all extern, so the runtime carries every call to the underlying COM
 * object and no value is kept on the managed side. It reports its Application and its distortion
 * Parent, and reads and writes one integer Amplitude.
 */
namespace QuasaVia {
    /// <summary>
    /// Wrapper for the push-pull distortion effect. It follows the same forwarding, Guid and
    /// exception rules as EffectPerspectiveClass. Like the twister and zipper classes, it has
    /// get_Parent typed as EffectDistortion instead of Effect. Code that walks up from here needs that type, not
    /// Effect.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.GuidAttribute("F3150037-2C6D-4630-B100-8F6EE502AF96")]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class EffectPushPullDistortionClass : VGCore.IVGEffectPushPullDistortion, EffectPushPullDistortion {
        
        /// <summary>
        /// Returns the host Application as a COM interface under DispId 1610743808, the same id the
        /// other effect wrappers give Application.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        public virtual extern VGCore.Application get_Application();
        
        /// <summary>
        /// Takes the id right after Application, 1610743809, matching the order the other effect
        /// wrappers use.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        public virtual extern VGCore.EffectDistortion get_Parent();
        
        /// <summary>
        /// Getter and setter share DispId 1610743810, so a late-bound caller sees one Amplitude
        /// property with a get and a put rather than two separate members.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        public virtual extern int get_Amplitude();
        
        /// <summary>
        /// The integer passes by value as an in parameter; nothing here validates it, so whatever
        /// range the effect accepts is enforced, if at all, by the COM object.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        public virtual extern void set_Amplitude([global::System.Runtime.InteropServices.InAttribute()] int pVal);
    }
}
