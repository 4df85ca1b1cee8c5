/*
 * Reads and writes a perspective effect held by a COM object. As in the inner shadow wrapper,
 * properties are explicit get_ and set_ method pairs that share dispatch ids. Two bool flags,
 * UseHorizVanishingPoint and UseVertVanishingPoint, sit beside four doubles for the X and Y of the
 * horizontal and vertical vanishing points. The runtime supplies every body and forwards each call
 * to the COM object created from the class Guid. The decimal ids match the hex form used in the
 * other wrappers: 1610743808 is 0x60020000, so the pairs step by two from 1610743810 to
 * 1610743820.
 */
namespace QuasaVia {
    /// <summary>
    /// ComImport and the Guid bind the class to its COM class id. ClassInterface None suppresses a
    /// generated class interface, and FCanCreate marks the type as creatable.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.GuidAttribute("F3150036-2C6D-4630-B100-8F6EE502AF96")]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class EffectPerspectiveClass : VGCore.IVGEffectPerspective, EffectPerspective {
        
        /// <summary>
        /// The DispIds 1610743808 and 1610743809 recur in every effect class. Dispatch ids
        /// are scoped to one interface, not to the whole library. The returned Application is
        /// marshaled as a COM interface pointer and wrapped in a runtime-callable wrapper.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        public virtual extern VGCore.Application get_Application();
        
        /// <summary>
        /// get_Parent returns an Effect under the id 1610743809, matching the inner shadow class.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        public virtual extern VGCore.Effect get_Parent();
        
        /// <summary>
        /// No MarshalAs attribute is given, so the bool crosses with the runtime's default COM
        /// marshaling as a VARIANT_BOOL.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        public virtual extern bool get_UseHorizVanishingPoint();
        
        /// <summary>
        /// Setting this flag and setting the horizontal point's coordinates are separate calls, and
        /// nothing in the managed code ties them together.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        public virtual extern void set_UseHorizVanishingPoint([global::System.Runtime.InteropServices.InAttribute()] bool pVal);
        
        /// <summary>
        /// The vertical flag mirrors the horizontal one, with its getter and setter sharing
        /// 1610743812.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        public virtual extern bool get_UseVertVanishingPoint();
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        public virtual extern void set_UseVertVanishingPoint([global::System.Runtime.InteropServices.InAttribute()] bool pVal);
        
        /// <summary>
        /// The horizontal point's X and Y use 1610743814 and 1610743816, each id shared by its
        /// getter and setter.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        public virtual extern double get_HorizVanishingPointX();
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        public virtual extern void set_HorizVanishingPointX([global::System.Runtime.InteropServices.InAttribute()] double pVal);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        public virtual extern double get_HorizVanishingPointY();
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        public virtual extern void set_HorizVanishingPointY([global::System.Runtime.InteropServices.InAttribute()] double pVal);
        
        /// <summary>
        /// The vertical point's coordinates follow at 1610743818 and 1610743820.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        public virtual extern double get_VertVanishingPointX();
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        public virtual extern void set_VertVanishingPointX([global::System.Runtime.InteropServices.InAttribute()] double pVal);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        public virtual extern double get_VertVanishingPointY();
        
        /// <summary>
        /// set_VertVanishingPointY closes the sequence with the highest id, 1610743820.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        public virtual extern void set_VertVanishingPointY([global::System.Runtime.InteropServices.InAttribute()] double pVal);
    }
}
