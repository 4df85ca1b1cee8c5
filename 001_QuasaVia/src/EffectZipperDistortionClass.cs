/*
 * Binds managed code to the application's zipper distortion object. The EffectZipperDistortion
 * interface and this class share one GUID, and every member of the class is extern with
 * InternalCall, so each get or set goes to the live object with no managed logic in between.
 * Application and Parent lead back up to the owning application and to the EffectDistortion that
 * holds this effect. Each remaining property is a getter and setter sharing one dispatch id, and
 * the ids rise by two from one pair to the next.
 */
namespace QuasaVia {

    /// <summary>
    /// Backed by EffectZipperDistortionClass through the CoClass attribute. It adds no members of
    /// its own.
    /// </summary>
    [System.Runtime.InteropServices.CoClassAttribute(typeof(EffectZipperDistortionClass))]
    [System.Runtime.InteropServices.GuidAttribute("F315003B-2C6D-4630-B100-8F6EE502AF96")]
    public interface EffectZipperDistortion : VGCore.IVGEffectZipperDistortion {
    }

    /// <summary>
    /// Same GUID pairing as the other classes: this value and the one on EffectZipperDistortion
    /// must stay equal.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.GuidAttribute("F315003B-2C6D-4630-B100-8F6EE502AF96")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class EffectZipperDistortionClass : VGCore.IVGEffectZipperDistortion, EffectZipperDistortion {
        /// <summary>
        /// Returns the application object as an interface pointer; it takes 1610743808, the same
        /// first id the text-on-path and twister classes use.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.Application get_Application();
        
        /// <summary>
        /// Typed EffectDistortion, as on the twister class; the return type must match the one in
        /// VGCore.IVGEffectZipperDistortion or the class no longer implements that interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.EffectDistortion get_Parent();
        
        /// <summary>
        /// Amplitude and Frequency are whole numbers. A fractional amount has to be rounded by the
        /// caller before it is set, since the signature accepts only int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int get_Amplitude();
        
        /// <summary>
        /// Passes the int straight through, so a value such as 12.7 must become 12 or 13 before the
        /// call, and any range limit is applied by the application and comes back as an exception.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_Amplitude([System.Runtime.InteropServices.InAttribute()] int pVal);
        
        /// <summary>
        /// Frequency takes 1610743812, two past Amplitude, because the Amplitude getter and setter
        /// use a single id between them.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int get_Frequency();
        
        /// <summary>
        /// Shares 1610743812 with get_Frequency, so changing one of the two ids means changing the
        /// other.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_Frequency([System.Runtime.InteropServices.InAttribute()] int pVal);
        
        /// <summary>
        /// Random, Smooth and Local are separate flags, each with its own id pair, so reading one
        /// tells nothing about the others.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool get_Random();
        
        /// <summary>
        /// The bool has no MarshalAs, so it travels with the default COM marshaling for bool, a
        /// VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_Random([System.Runtime.InteropServices.InAttribute()] bool pVal);
        
        /// <summary>
        /// Smooth is read from the live object on each call; the class keeps no field, so no value
        /// is cached here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool get_Smooth();
        
        /// <summary>
        /// Sends only the Smooth flag; the call carries no value for Random or Local.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_Smooth([System.Runtime.InteropServices.InAttribute()] bool pVal);
        
        /// <summary>
        /// Local holds the highest id in the class, 1610743818.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool get_Local();
        
        /// <summary>
        /// Shares 1610743818 with get_Local, so a late-bound put to that id arrives at this setter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_Local([System.Runtime.InteropServices.InAttribute()] bool pVal);
    }
}
