/*
 * Exposes one page size from the host's COM object model through a runtime-callable wrapper. Each
 * extern call crosses into the COM object, and the marshaling attributes on each member convert
 * the strings, interfaces and numbers. An instance comes back from the PageSizes collection
 * declared alongside, through its get_Item or Add, and get_Parent leads back to that collection.
 * Width and Height are the only values here with setters; everything else is read through getters.
 */
namespace QuasaVia {
    
    
    /// <summary>
    /// COM coclass declaration. The runtime creates the object from the CLSID in the Guid attribute
    /// and routes every extern call to it, so no member has a managed body. FCanCreate marks the
    /// class as creatable. ClassInterfaceType.None means no class interface is generated, so
    /// callers reach members through the implemented interfaces.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("F315005F-2C6D-4630-B100-8F6EE502AF96")]
    public class PageSizeClass : VGCore.IVGPageSize, PageSize {
        
        /// <summary>
        /// Returns the owning PageSizes collection as a COM interface pointer wrapped for managed
        /// use, so a caller can get from one entry back to the list it belongs to.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern VGCore.PageSizes get_Parent();
        
        /// <summary>
        /// Read-only flag in this class; with no setter declared, it cannot be changed through this
        /// wrapper.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        public virtual extern bool get_BuiltIn();
        
        /// <summary>
        /// The name arrives as a COM BSTR and is converted to a managed string. Like BuiltIn, it
        /// has only a getter here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string get_Name();
        
        /// <summary>
        /// Width getter. It shares DispId 1610743811 with set_Width below, which is how a dispatch
        /// caller reads and writes one property through separate get and put calls.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        public virtual extern double get_Width();
        
        /// <summary>
        /// Writes the width back to the COM object. InAttribute marks pVal as passed in only. Keep
        /// this DispId equal to the getter's, or late-bound callers would see two unrelated members
        /// instead of one property.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        public virtual extern void set_Width([System.Runtime.InteropServices.InAttribute()] double pVal);
        
        /// <summary>
        /// Height getter, paired with set_Height through DispId 1610743813 in the same way as
        /// Width.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        public virtual extern double get_Height();
        
        /// <summary>
        /// Height setter. The managed side does no range check on the double; any validation
        /// happens inside the COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        public virtual extern void set_Height([System.Runtime.InteropServices.InAttribute()] double pVal);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        public virtual extern int get_Index();
        
        /// <summary>
        /// Returns void and does not use PreserveSig, so a failing HRESULT reaches the caller only
        /// as an exception. Palette.Delete, by contrast, returns a bool.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        public virtual extern void Delete();
        
        /// <summary>
        /// Read-only bool; this class declares no setter for it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        public virtual extern bool get_FixedOrientation();
        
        /// <summary>
        /// Returns a cdrUnit enum. Enums cross the COM boundary as their underlying integer, so no
        /// MarshalAs is needed here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        public virtual extern VGCore.cdrUnit get_DefaultUnit();
    }
}
