/*
 * Wraps the application's text-on-path effect as a COM interface plus a creatable coclass that
 * pairs a Text shape with a Path shape and carries numeric, enum and Boolean placement settings.
 * The interface adds nothing of its own and names the coclass through CoClass. The class carries
 * every member as an extern accessor, and the runtime forwards each one to the COM object. Each
 * read-write property is a get_/set_ pair sharing one DispId, and the ids step by two from one
 * property to the next. The class has no fields, so every read returns the COM object's current
 * value.
 */
namespace QuasaVia {

    /// <summary>
    /// Repeats the Guid of EffectTextOnPathClass below, and CoClass points back at that class, so
    /// the interface and the class have to be changed together.
    /// </summary>
    [System.Runtime.InteropServices.CoClassAttribute(typeof(EffectTextOnPathClass))]
    [System.Runtime.InteropServices.GuidAttribute("F3150039-2C6D-4630-B100-8F6EE502AF96")]
    public interface EffectTextOnPath : VGCore.IVGEffectTextOnPath {
    }

    /// <summary>
    /// ComImport with FCanCreate means constructing this class asks COM to create the object
    /// registered under the Guid. ClassInterfaceType.None leaves the members reachable only through
    /// VGCore.IVGEffectTextOnPath and EffectTextOnPath.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.GuidAttribute("F3150039-2C6D-4630-B100-8F6EE502AF96")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class EffectTextOnPathClass : VGCore.IVGEffectTextOnPath, EffectTextOnPath {
        /// <summary>
        /// Dispatch ids must equal the ones the application's type library assigns. A wrong id
        /// reaches a different member, or none, when the call is made late-bound. Application and
        /// Parent take the first two ids in every effect class.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.Application get_Application();
        
        /// <summary>
        /// Typed as VGCore.Effect here, while the push-pull and twister wrappers return
        /// VGCore.EffectDistortion from their Parent, so code that climbs from a text-on-path
        /// effect gets the general effect type.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.Effect get_Parent();
        
        /// <summary>
        /// Text is read as a Shape interface; getter and setter share 1610743810, the first id
        /// after Application and Parent.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.Shape get_Text();
        
        /// <summary>
        /// The new Text shape is passed as an interface pointer. Despite the ppVal name it is an in
        /// parameter, not an out one, and nothing is checked here, so the COM object decides what
        /// it accepts.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_Text([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] VGCore.Shape ppVal);
        
        /// <summary>
        /// Path sits at 1610743812, two above Text: each read-write property here uses a pair of
        /// ids, so no member in this class uses 1610743811.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.Shape get_Path();
        
        /// <summary>
        /// Takes the path shape the same way set_Text takes its shape, as an in interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_Path([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] VGCore.Shape ppVal);
        
        /// <summary>
        /// DistanceFromPath is a double, and this code states no range or unit for it; the COM
        /// object interprets the value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern double get_DistanceFromPath();
        
        /// <summary>
        /// Same id as the getter, 1610743814, so a late-bound put reaches this setter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_DistanceFromPath([System.Runtime.InteropServices.InAttribute()] double pVal);
        
        /// <summary>
        /// Offset continues the step of two at 1610743816 and is also a double.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern double get_Offset();
        
        /// <summary>
        /// Writes the double through unchanged; no rounding or clamping happens on the managed
        /// side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_Offset([System.Runtime.InteropServices.InAttribute()] double pVal);
        
        /// <summary>
        /// Orientation, Placement, Quadrant and VertPlacement are VGCore enums, which cross to COM
        /// as their underlying integer values.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.cdrFittedOrientation get_Orientation();
        
        /// <summary>
        /// A value outside the defined cdrFittedOrientation members can still be cast and passed
        /// here; only the COM object can reject it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_Orientation([System.Runtime.InteropServices.InAttribute()] VGCore.cdrFittedOrientation pVal);
        
        /// <summary>
        /// Placement takes 1610743820, continuing the step of two from Orientation at 1610743818.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.cdrFittedPlacement get_Placement();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_Placement([System.Runtime.InteropServices.InAttribute()] VGCore.cdrFittedPlacement pVal);
        
        /// <summary>
        /// PlaceOnOtherSide is the only Boolean property of this effect; it uses 1610743822.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool get_PlaceOnOtherSide();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_PlaceOnOtherSide([System.Runtime.InteropServices.InAttribute()] bool pVal);
        
        /// <summary>
        /// Quadrant uses 1610743824 for both accessors, like every read-write pair in this class.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743824)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.cdrFittedQuadrant get_Quadrant();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743824)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_Quadrant([System.Runtime.InteropServices.InAttribute()] VGCore.cdrFittedQuadrant pVal);
        
        /// <summary>
        /// VertPlacement holds the highest id in this class, 1610743826.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743826)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.cdrFittedVertPlacement get_VertPlacement();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743826)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_VertPlacement([System.Runtime.InteropServices.InAttribute()] VGCore.cdrFittedVertPlacement pVal);
    }
}
