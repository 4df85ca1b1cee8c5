/*
 * Exposes the application's lens effect to managed code as a COM-imported class whose members are
 * all extern InternalCall stubs, so each call is routed through the runtime's COM interop to the
 * application's own object and the class holds no fields of its own. Getters and setters of one
 * property share a dispatch id and are told apart by the invoke kind, while lone getters and plain
 * methods take a single id. Values are never remembered on the managed side: each read returns
 * whatever the application holds at that moment. Related settings stay independent, so a colour
 * and its Use flag, or ViewPointX, ViewPointY and UseViewPoint, need separate writes to take
 * effect together.
 */
namespace QuasaVia {
    using VGCore;

    /// <summary>
    /// Wrapper for the lens effect. It follows the same forwarding and exception rules as the
    /// EffectPerspectiveClass. Its ids run from 1610743808 to 1610743845.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.GuidAttribute("F3150035-2C6D-4630-B100-8F6EE502AF96")]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class EffectLensClass : VGCore.IVGEffectLens, EffectLens {
        
        /// <summary>
        /// The returned application object crosses as a COM interface pointer and reaches the
        /// caller wrapped in a runtime-callable wrapper. SpecialName marks this stub as the
        /// accessor behind a read-only Application property. This is the first id of the class's
        /// range.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        public virtual extern VGCore.Application get_Application();
        
        /// <summary>
        /// Here the parent is typed Effect, unlike the distortion wrappers, where it is
        /// EffectDistortion. As a lone getter it uses only 1610743809, which leaves 1610743810 free
        /// for Freeze.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        public virtual extern VGCore.Effect get_Parent();
        
        /// <summary>
        /// Freeze, Unfreeze and Ungroup are plain methods with one DispId each, 1610743810 to
        /// 1610743812. Frozen only reports state and has no setter, so freezing changes only
        /// through these two calls.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        public virtual extern void Freeze();
        
        /// <summary>
        /// Unfreeze is a plain void method with no SpecialName, so it shows up as a callable method
        /// and not as a property. A failing HRESULT from the application comes back as a .NET
        /// exception, not as a return value.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        public virtual extern void Unfreeze();
        
        /// <summary>
        /// Ungroup returns a ShapeRange as a wrapped interface pointer. It is not an accessor, so
        /// it carries no SpecialName.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        public virtual extern VGCore.ShapeRange Ungroup();
        
        /// <summary>
        /// Shapes is read-only and takes a single id, 1610743813. That is why Frozen follows at
        /// 1610743814 and Type at 1610743815.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        public virtual extern VGCore.Shapes get_Shapes();
        
        /// <summary>
        /// The state is read from the application on each call. After Freeze or Unfreeze, read it
        /// again instead of keeping an earlier answer. The bool crosses as VARIANT_BOOL, so -1
        /// arrives as true and 0 as false.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        public virtual extern bool get_Frozen();
        
        /// <summary>
        /// Type is an enum passed as its underlying integer. An undefined value cast into
        /// cdrLensType is not stopped here.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        public virtual extern VGCore.cdrLensType get_Type();
        
        /// <summary>
        /// The setter reuses 1610743815 from the getter above, which makes the two one property.
        /// Because this pair fills 1610743815 and 1610743816, Rate starts at 1610743817. The In
        /// attribute marks the value as going one way only, to the application.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        public virtual extern void set_Type([global::System.Runtime.InteropServices.InAttribute()] VGCore.cdrLensType pVal);
        
        /// <summary>
        /// Rate is an int with no range check in this layer. Limits are the application's, and a
        /// rejected value raises an exception from the setter.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        public virtual extern int get_Rate();
        
        /// <summary>
        /// Shares 1610743817 with get_Rate. The int goes to the application unchanged, including
        /// zero and negative numbers. The pair ends at 1610743818, so the first colour property
        /// takes 1610743819.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        public virtual extern void set_Rate([global::System.Runtime.InteropServices.InAttribute()] int pVal);
        
        /// <summary>
        /// Color, OutlineColor, FillColor, FromColor and ToColor are five separate properties. Each
        /// has its own get/set pair, at ids 1610743819 to 1610743827 in steps of two. Each getter
        /// returns a wrapped interface pointer, and each setter takes one in only.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        public virtual extern VGCore.Color get_Color();
        
        /// <summary>
        /// ppVal is In only and passed by value. The caller's variable is never written back, even
        /// though the name suggests an out pointer. The argument is marshaled as an interface
        /// pointer, just like the getter's result.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        public virtual extern void set_Color([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] VGCore.Color ppVal);
        
        /// <summary>
        /// OutlineColor gets 1610743821, two past Color, because Color's get/set pair takes up
        /// 1610743819 and 1610743820. It returns the application's current outline colour as a
        /// wrapped Color, read fresh on every call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        public virtual extern VGCore.Color get_OutlineColor();
        
        /// <summary>
        /// Shares 1610743821 with get_OutlineColor. A colour written here and the UseOutlineColor
        /// flag are two separate round trips to the application. Code that wants both changed must
        /// make both calls.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        public virtual extern void set_OutlineColor([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] VGCore.Color ppVal);
        
        /// <summary>
        /// FillColor gets 1610743823, two past OutlineColor, which follows the step-of-two rule for
        /// get/set pairs. As with the other colours, the result is a wrapper around whatever Color
        /// object the application hands back.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743823)]
        public virtual extern VGCore.Color get_FillColor();
        
        /// <summary>
        /// Shares 1610743823 with get_FillColor. As with the outline colour, writing the colour
        /// leaves UseFillColor at its current value, so turning the fill colour on takes a second
        /// call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743823)]
        public virtual extern void set_FillColor([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] VGCore.Color ppVal);
        
        /// <summary>
        /// FromColor at 1610743825 is the fourth of the five colour properties. It is separate from
        /// ToColor, so reading both ends is two independent calls. A change made by the application
        /// between them can show up in only one of the two.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743825)]
        public virtual extern VGCore.Color get_FromColor();
        
        /// <summary>
        /// Shares 1610743825 with get_FromColor. Writing FromColor and then ToColor is two round
        /// trips. Between them the application holds the new FromColor with the old ToColor.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743825)]
        public virtual extern void set_FromColor([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] VGCore.Color ppVal);
        
        /// <summary>
        /// ToColor at 1610743827 is the last colour pair. Its getter returns a wrapped interface
        /// pointer like the other four.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743827)]
        public virtual extern VGCore.Color get_ToColor();
        
        /// <summary>
        /// Shares 1610743827 with get_ToColor. This pair takes 1610743827 and 1610743828, so
        /// UseOutlineColor starts at 1610743829.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743827)]
        public virtual extern void set_ToColor([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] VGCore.Color ppVal);
        
        /// <summary>
        /// UseOutlineColor and UseFillColor are separate bool flags from OutlineColor and
        /// FillColor. Setting a colour does not change its flag here, and setting a flag does not
        /// change the colour.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743829)]
        public virtual extern bool get_UseOutlineColor();
        
        /// <summary>
        /// Shares 1610743829 with get_UseOutlineColor. true is sent as VARIANT_BOOL -1 and false as
        /// 0. The value is handed to the application with no copy kept here, so a later read asks
        /// the application again.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743829)]
        public virtual extern void set_UseOutlineColor([global::System.Runtime.InteropServices.InAttribute()] bool pVal);
        
        /// <summary>
        /// UseFillColor at 1610743831 follows the UseOutlineColor pair. It reports the fill flag as
        /// the application holds it, independent of the current FillColor value.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743831)]
        public virtual extern bool get_UseFillColor();
        
        /// <summary>
        /// Shares 1610743831 with get_UseFillColor. Switching the flag leaves FillColor unchanged,
        /// so whatever colour is already stored is the one that applies.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743831)]
        public virtual extern void set_UseFillColor([global::System.Runtime.InteropServices.InAttribute()] bool pVal);
        
        /// <summary>
        /// ColorMapPalette is typed cdrFountainFillBlendType and takes only values of that enum,
        /// not of cdrLensType.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743833)]
        public virtual extern VGCore.cdrFountainFillBlendType get_ColorMapPalette();
        
        /// <summary>
        /// Shares 1610743833 with get_ColorMapPalette. The value crosses as the enum's underlying
        /// integer, and no check here confirms that it is a defined member.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743833)]
        public virtual extern void set_ColorMapPalette([global::System.Runtime.InteropServices.InAttribute()] VGCore.cdrFountainFillBlendType pVal);
        
        /// <summary>
        /// Magnification is a double passed through unchanged. Zero, negative or non-finite values
        /// are not filtered in this layer.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743835)]
        public virtual extern double get_Magnification();
        
        /// <summary>
        /// Shares 1610743835 with get_Magnification. The double travels as its full 8-byte value
        /// with no rounding or unit conversion here. If the application rejects it, the setter
        /// throws.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743835)]
        public virtual extern void set_Magnification([global::System.Runtime.InteropServices.InAttribute()] double pVal);
        
        /// <summary>
        /// UseViewPoint is a separate flag from ViewPointX and ViewPointY. Writing the coordinates
        /// does not switch it on in this code.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743837)]
        public virtual extern bool get_UseViewPoint();
        
        /// <summary>
        /// Shares 1610743837 with get_UseViewPoint. Switching the flag leaves ViewPointX and
        /// ViewPointY as they are, so set the coordinates and the flag in separate calls.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743837)]
        public virtual extern void set_UseViewPoint([global::System.Runtime.InteropServices.InAttribute()] bool pVal);
        
        /// <summary>
        /// ViewPointX and ViewPointY are written in separate calls. Between them the application
        /// holds the new X with the old Y.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743839)]
        public virtual extern double get_ViewPointX();
        
        /// <summary>
        /// Shares 1610743839 with get_ViewPointX. For example, moving the view point from (0, 0) to
        /// (5, 7) takes set_ViewPointX(5) and then set_ViewPointY(7). Code that redraws or reads
        /// between the two calls sees (5, 0).
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743839)]
        public virtual extern void set_ViewPointX([global::System.Runtime.InteropServices.InAttribute()] double pVal);
        
        /// <summary>
        /// Reading the point also takes two calls, X then Y. If the application changes the point
        /// between them, the pair returned can mix old and new values. ViewPointY takes 1610743841,
        /// two past ViewPointX.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743841)]
        public virtual extern double get_ViewPointY();
        
        /// <summary>
        /// Shares 1610743841 with get_ViewPointY. Writing Y second completes a move started with
        /// set_ViewPointX. Like the other setters, a failing HRESULT is raised as an exception.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743841)]
        public virtual extern void set_ViewPointY([global::System.Runtime.InteropServices.InAttribute()] double pVal);
        
        /// <summary>
        /// RemoveFace is a bool crossing as VARIANT_BOOL, like the other flags in this class.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743843)]
        public virtual extern bool get_RemoveFace();
        
        /// <summary>
        /// Shares 1610743843 with get_RemoveFace. true goes to the application as -1 and false as
        /// 0, and nothing is stored on the managed side.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743843)]
        public virtual extern void set_RemoveFace([global::System.Runtime.InteropServices.InAttribute()] bool pVal);
        
        /// <summary>
        /// PaletteRotation is an int and the last member, at DispId 1610743845. Any member added
        /// after it must keep the numbering the application reports rather than continue from here.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743845)]
        public virtual extern int get_PaletteRotation();
        
        /// <summary>
        /// This setter closes the class's id range and shares 1610743845 with get_PaletteRotation.
        /// The int is passed unchanged, including negative or very large values. Any limit the
        /// application applies shows up as an exception from this call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743845)]
        public virtual extern void set_PaletteRotation([global::System.Runtime.InteropServices.InAttribute()] int pVal);
    }
}
