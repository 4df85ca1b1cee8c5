/*
 * Wraps the application's ellipse geometry for managed callers. Ellipse and EllipseClass carry one
 * GUID, and each member of the class is extern with InternalCall, so reads and writes go straight
 * to the live object. The properties cover type, start and end angle, direction, center and the
 * two radii, each a getter and setter pair on one id; the four methods at the end set or read the
 * center and the radii as pairs in one call. A caller can change a single coordinate or radius
 * through a setter, or both at once through SetCenterPosition or SetRadius, and either route
 * reaches the same object.
 */
namespace QuasaVia {

    /// <summary>
    /// Backed by EllipseClass through the CoClass attribute. It adds no members of its own.
    /// </summary>
    [System.Runtime.InteropServices.CoClassAttribute(typeof(EllipseClass))]
    [System.Runtime.InteropServices.GuidAttribute("F315003C-2C6D-4630-B100-8F6EE502AF96")]
    public interface Ellipse : VGCore.IVGEllipse {
    }

    /// <summary>
    /// The GUID is shared with the Ellipse interface; changing one without the other breaks the
    /// pairing the CoClass attribute declares.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.GuidAttribute("F315003C-2C6D-4630-B100-8F6EE502AF96")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class EllipseClass : VGCore.IVGEllipse, Ellipse {
        /// <summary>
        /// Ellipse has no Application or Parent members, so its ids begin with Type at the first
        /// value of the series. Type and its setter share that id.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.cdrEllipseType get_Type();
        
        /// <summary>
        /// The enum goes over as its integer, so a number cast to cdrEllipseType outside the named
        /// members is not stopped here, only by the application.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_Type([System.Runtime.InteropServices.InAttribute()] VGCore.cdrEllipseType pVal);
        
        /// <summary>
        /// Second pair, at 1610743810: each pair uses one id, so the next pair sits two higher.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern double get_StartAngle();
        
        /// <summary>
        /// Start and end angle are independent doubles; no managed code compares them or keeps one
        /// below the other, so any order is passed on as given.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_StartAngle([System.Runtime.InteropServices.InAttribute()] double pVal);
        
        /// <summary>
        /// EndAngle is read on its own; reading both angles takes two calls, since no combined
        /// getter exists here as it does for the center.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern double get_EndAngle();
        
        /// <summary>
        /// Shares 1610743812 with get_EndAngle, and the late-bound put for EndAngle depends on that
        /// match.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_EndAngle([System.Runtime.InteropServices.InAttribute()] double pVal);
        
        /// <summary>
        /// Clockwise is a bool with no MarshalAs, so it uses the default COM marshaling for bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool get_Clockwise();
        
        /// <summary>
        /// Sends the direction only; the angles are set through their own calls.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_Clockwise([System.Runtime.InteropServices.InAttribute()] bool pVal);
        
        /// <summary>
        /// Returns one coordinate per call; GetCenterPosition returns X and Y together.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern double get_CenterX();
        
        /// <summary>
        /// On an ellipse centered at (10, 20), set_CenterX(30) sends only X, so the center becomes
        /// (30, 20); Y moves only through set_CenterY or SetCenterPosition.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_CenterX([System.Runtime.InteropServices.InAttribute()] double pVal);
        
        /// <summary>
        /// CenterY follows the same pattern as CenterX, one id pair at 1610743818.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern double get_CenterY();
        
        /// <summary>
        /// Shares 1610743818 with get_CenterY.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_CenterY([System.Runtime.InteropServices.InAttribute()] double pVal);
        
        /// <summary>
        /// Horizontal radius read alone; GetRadius reads it together with VRadius in one call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern double get_HRadius();
        
        /// <summary>
        /// Carries no vertical radius, unlike SetRadius with VRadius omitted, which sends 0 for it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_HRadius([System.Runtime.InteropServices.InAttribute()] double pVal);
        
        /// <summary>
        /// VRadius is the last property pair; after it the methods take consecutive ids from
        /// 1610743824 to 1610743827.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern double get_VRadius();
        
        /// <summary>
        /// Shares 1610743822 with get_VRadius; the vertical radius can be set through this call
        /// without sending a horizontal value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_VRadius([System.Runtime.InteropServices.InAttribute()] double pVal);
        
        /// <summary>
        /// Sets both coordinates in one call. Setting CenterX and then CenterY takes two calls, and
        /// between them the ellipse sits at a position mixing the new X with the old Y.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743824)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetCenterPosition([System.Runtime.InteropServices.InAttribute()] double PositionX, [System.Runtime.InteropServices.InAttribute()] double PositionY);
        
        /// <summary>
        /// Both coordinates come back through out parameters in one call. Two separate getter reads
        /// could straddle a change made between them.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743825)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetCenterPosition(out double PositionX, out double PositionY);
        
        /// <summary>
        /// Omitting VRadius sends 0, not the current vertical radius. What the application does
        /// with a 0 vertical radius is decided on its side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743826)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetRadius([System.Runtime.InteropServices.InAttribute()] double HRadius, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(0d)] double VRadius);
        
        /// <summary>
        /// Returns both radii together through out parameters, matching the one-call read of the
        /// center.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743827)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetRadius(out double HRadius, out double VRadius);
    }
}
