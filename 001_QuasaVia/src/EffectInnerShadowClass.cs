/*
 * Reads and writes an inner shadow effect held by a COM object. Every property is declared as an
 * explicit get_ or set_ method instead of C# property syntax, and each getter and setter pair
 * shares one dispatch id. The runtime supplies every body and forwards the call to the COM object
 * created from the class Guid. The settings are the two offsets, opacity, feather amount, feather
 * type and edge, color, merge mode and depth. get_Application, get_Parent and get_ShadowGroup
 * return an Application, an Effect and a Shape as interface wrappers.
 */
namespace QuasaVia {
    using VGCore;

    /// <summary>
    /// Wrapper for the inner shadow effect. It follows the same forwarding and exception rules as
    /// EffectPerspectiveClass. Ids run from 1610743810 to 1610743828, with single steps only where a
    /// member has one accessor (SetOffset, ShadowGroup).
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.GuidAttribute("F31500CC-2C6D-4630-B100-8F6EE502AF96")]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class EffectInnerShadowClass : VGCore.IVGEffectInnerShadow, EffectInnerShadow {
        
        /// <summary>
        /// SpecialName flags this accessor-named method as special, the same flag that property
        /// accessors carry in metadata.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        public virtual extern VGCore.Application get_Application();
        
        /// <summary>
        /// get_Parent returns the Effect as an interface pointer. The shadow settings below, except
        /// Color, are plain doubles, ints and enums passed by value.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        public virtual extern VGCore.Effect get_Parent();
        
        /// <summary>
        /// get_OffsetX and set_OffsetX share the id 1610743810. A late-bound call tells them apart
        /// by whether it invokes a property get or a property put, not by the id.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        public virtual extern double get_OffsetX();
        
        /// <summary>
        /// The value parameter is named pVal and marked In, so it only travels into the COM object.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        public virtual extern void set_OffsetX([global::System.Runtime.InteropServices.InAttribute()] double pVal);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        public virtual extern double get_OffsetY();
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        public virtual extern void set_OffsetY([global::System.Runtime.InteropServices.InAttribute()] double pVal);
        
        /// <summary>
        /// Opacity is an int, unlike the double offsets and depth, so a double value has to be cast
        /// before it is passed to set_Opacity.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        public virtual extern int get_Opacity();
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        public virtual extern void set_Opacity([global::System.Runtime.InteropServices.InAttribute()] int pVal);
        
        /// <summary>
        /// Feather is also an int. Its getter and setter share 1610743816.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        public virtual extern int get_Feather();
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        public virtual extern void set_Feather([global::System.Runtime.InteropServices.InAttribute()] int pVal);
        
        /// <summary>
        /// FeatherType and FeatherEdge are VGCore enums. Without a MarshalAs attribute, they cross
        /// as their underlying integer values.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        public virtual extern VGCore.cdrFeatherType get_FeatherType();
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        public virtual extern void set_FeatherType([global::System.Runtime.InteropServices.InAttribute()] VGCore.cdrFeatherType pVal);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        public virtual extern VGCore.cdrEdgeType get_FeatherEdge();
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        public virtual extern void set_FeatherEdge([global::System.Runtime.InteropServices.InAttribute()] VGCore.cdrEdgeType pVal);
        
        /// <summary>
        /// Color is the only setting passed as a COM interface pointer. Reading it returns a
        /// wrapper around the COM color object rather than a value.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743822)]
        public virtual extern VGCore.Color get_Color();
        
        /// <summary>
        /// set_Color names its parameter ppVal, but the In attribute marks the Color as passed into
        /// the COM object. Nothing comes back from this call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743822)]
        public virtual extern void set_Color([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] VGCore.Color ppVal);
        
        /// <summary>
        /// SetOffset is a plain method, not an accessor, so it has no SpecialName flag. It takes
        /// OffsetX and OffsetY together in one call instead of two separate setter calls.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743824)]
        public virtual extern void SetOffset([global::System.Runtime.InteropServices.InAttribute()] double OffsetX, [global::System.Runtime.InteropServices.InAttribute()] double OffsetY);
        
        /// <summary>
        /// get_ShadowGroup has no matching setter, so the Shape it returns can be read but not
        /// replaced through this class.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743825)]
        public virtual extern VGCore.Shape get_ShadowGroup();
        
        /// <summary>
        /// get_MergeMode and set_MergeMode share 1610743826 and carry a VGCore enum as its
        /// underlying value.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743826)]
        public virtual extern VGCore.cdrMergeMode get_MergeMode();
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743826)]
        public virtual extern void set_MergeMode([global::System.Runtime.InteropServices.InAttribute()] VGCore.cdrMergeMode pVal);
        
        /// <summary>
        /// get_Depth and set_Depth are the last pair, both carrying 1610743828, and pass Depth as a
        /// double.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743828)]
        public virtual extern double get_Depth();
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743828)]
        public virtual extern void set_Depth([global::System.Runtime.InteropServices.InAttribute()] double pVal);
    }
}
