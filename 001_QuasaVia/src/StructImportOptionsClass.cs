/*
 * Exposes the import settings of a COM object to managed code as get_ and set_ methods. Each
 * getter and setter for one setting share a DispId, and the runtime forwards every call to the COM
 * object that this class creates or wraps. No state is held in managed fields, so every read and
 * write is a round trip to the COM side, and a later getter sees whatever that object reports.
 * Values cross the boundary as bool, int, VGCore enums, BSTR strings, and COM interface pointers
 * for the crop and resample handlers and the color conversion options.
 */
namespace QuasaVia
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Runtime-callable wrapper for the import options coclass. ComImport with extern members means
    /// there are no managed bodies: every call goes through COM to the object registered under this
    /// Guid. TypeLibTypeFlags.FCanCreate marks it creatable, so `new` on this class creates
    /// the COM object. ClassInterfaceType.None means no class interface is generated, so callers
    /// reach members through the implemented interfaces.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("F3150085-2C6D-4630-B100-8F6EE502AF96")]
    public class StructImportOptionsClass : VGCore.IVGStructImportOptions, StructImportOptions
    {
        
        /// <summary>
        /// Each setting is split into a getter and a setter that carry the same DispId. The ids
        /// advance by two from one setting to the next: LinkBitmapExternally uses 1610743808 and
        /// CombineMultilayerBitmaps uses 1610743810. A new pair therefore needs its own unused id,
        /// so that late-bound calls do not collide with an existing setting.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        public virtual extern bool get_LinkBitmapExternally();
        
        /// <summary>
        /// InAttribute marks pVal as passed into COM only, so nothing is written back to the
        /// caller's argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        public virtual extern void set_LinkBitmapExternally([System.Runtime.InteropServices.InAttribute()] bool pVal);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        public virtual extern bool get_CombineMultilayerBitmaps();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        public virtual extern void set_CombineMultilayerBitmaps([System.Runtime.InteropServices.InAttribute()] bool pVal);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        public virtual extern bool get_ExtractICCProfile();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        public virtual extern void set_ExtractICCProfile([System.Runtime.InteropServices.InAttribute()] bool pVal);
        
        /// <summary>
        /// MarshalAs BStr makes the runtime convert the BSTR that the COM object returns into a
        /// managed string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string get_ICCFileName();
        
        /// <summary>
        /// Here the string travels the other way: the managed value is handed to the COM object as
        /// a BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        public virtual extern void set_ICCFileName([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string pVal);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        public virtual extern bool get_MaintainLayers();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        public virtual extern void set_MaintainLayers([System.Runtime.InteropServices.InAttribute()] bool pVal);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        public virtual extern bool get_UseOPILinks();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        public virtual extern void set_UseOPILinks([System.Runtime.InteropServices.InAttribute()] bool pVal);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        public virtual extern bool get_DetectWatermark();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        public virtual extern void set_DetectWatermark([System.Runtime.InteropServices.InAttribute()] bool pVal);
        
        /// <summary>
        /// Mode is typed as a VGCore enum, so only the enum's underlying value crosses to COM. The
        /// wrapper has no managed body and does not reject values outside the defined members,
        /// which also holds for TextFormatting and TableOutline.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
        public virtual extern VGCore.cdrImportMode get_Mode();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
        public virtual extern void set_Mode([System.Runtime.InteropServices.InAttribute()] VGCore.cdrImportMode pVal);
        
        /// <summary>
        /// CustomData is a plain int with no managed meaning attached, and the wrapper passes it
        /// through unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743824)]
        public virtual extern int get_CustomData();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743824)]
        public virtual extern void set_CustomData([System.Runtime.InteropServices.InAttribute()] int pVal);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743826)]
        public virtual extern int get_ImageIndex();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743826)]
        public virtual extern void set_ImageIndex([System.Runtime.InteropServices.InAttribute()] int pVal);
        
        /// <summary>
        /// MarshalAs Interface returns the handler as a COM interface pointer wrapped for managed
        /// use; a null pointer comes back as null.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743828)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern VGCore.IImportCropHandler get_CropHandler();
        
        /// <summary>
        /// Unlike the other setters, the handler is passed by ref. Callers must therefore supply a
        /// variable of type IImportCropHandler rather than an expression, even though InAttribute
        /// marks the direction as into COM.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743828)]
        public virtual extern void set_CropHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] ref VGCore.IImportCropHandler ppVal);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743830)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern VGCore.IImportResampleHandler get_ResampleHandler();
        
        /// <summary>
        /// The same by-ref rule as set_CropHandler applies, so the argument must be a variable of
        /// type IImportResampleHandler.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743830)]
        public virtual extern void set_ResampleHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] ref VGCore.IImportResampleHandler ppVal);
        
        /// <summary>
        /// TextFormatting uses the same enum pass-through as Mode, with a separate DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743832)]
        public virtual extern VGCore.cdrImportTextFormatting get_TextFormatting();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743832)]
        public virtual extern void set_TextFormatting([System.Runtime.InteropServices.InAttribute()] VGCore.cdrImportTextFormatting pVal);
        
        /// <summary>
        /// With TypeLibFuncFlags.FHidden the TableOutline accessors are marked hidden in the type
        /// library but can still be called.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743834)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        public virtual extern VGCore.cdrImportTableOutline get_TableOutline();
        
        /// <summary>
        /// The hidden flag is repeated on the setter because each accessor is described separately
        /// in the type library.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743834)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        public virtual extern void set_TableOutline([System.Runtime.InteropServices.InAttribute()] VGCore.cdrImportTableOutline pVal);
        
        /// <summary>
        /// CodePage is stored as a raw int, and no conversion to a managed Encoding happens in this
        /// class.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743836)]
        public virtual extern int get_CodePage();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743836)]
        public virtual extern void set_CodePage([System.Runtime.InteropServices.InAttribute()] int pVal);
        
        /// <summary>
        /// ResampleWidth, ResampleHeight, ResampleDpiX and ResampleDpiY are independent int pairs.
        /// The wrapper neither relates them to each other nor checks their ranges, so any int,
        /// including zero or a negative value, reaches the COM object as given.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743838)]
        public virtual extern int get_ResampleWidth();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743838)]
        public virtual extern void set_ResampleWidth([System.Runtime.InteropServices.InAttribute()] int pVal);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743840)]
        public virtual extern int get_ResampleHeight();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743840)]
        public virtual extern void set_ResampleHeight([System.Runtime.InteropServices.InAttribute()] int pVal);
        
        /// <summary>
        /// The four crop values are likewise separate calls. Setting all four means four round
        /// trips to the COM object, with no managed step that applies them together.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743842)]
        public virtual extern int get_CropLeft();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743842)]
        public virtual extern void set_CropLeft([System.Runtime.InteropServices.InAttribute()] int pVal);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743844)]
        public virtual extern int get_CropTop();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743844)]
        public virtual extern void set_CropTop([System.Runtime.InteropServices.InAttribute()] int pVal);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743846)]
        public virtual extern int get_CropWidth();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743846)]
        public virtual extern void set_CropWidth([System.Runtime.InteropServices.InAttribute()] int pVal);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743848)]
        public virtual extern int get_CropHeight();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743848)]
        public virtual extern void set_CropHeight([System.Runtime.InteropServices.InAttribute()] int pVal);
        
        /// <summary>
        /// The DPI pair follows the same unchecked int pattern as the width and height above.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743850)]
        public virtual extern int get_ResampleDpiX();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743850)]
        public virtual extern void set_ResampleDpiX([System.Runtime.InteropServices.InAttribute()] int pVal);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743852)]
        public virtual extern int get_ResampleDpiY();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743852)]
        public virtual extern void set_ResampleDpiY([System.Runtime.InteropServices.InAttribute()] int pVal);
        
        /// <summary>
        /// ForceCMYKBlackText follows the same bool getter and setter pattern as the flags at the
        /// top of the class.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743854)]
        public virtual extern bool get_ForceCMYKBlackText();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743854)]
        public virtual extern void set_ForceCMYKBlackText([System.Runtime.InteropServices.InAttribute()] bool pVal);
        
        /// <summary>
        /// ConvertTablesToText is another independent bool pair, and this class does not link it to
        /// TableColumnDelimiter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743856)]
        public virtual extern bool get_ConvertTablesToText();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743856)]
        public virtual extern void set_ConvertTablesToText([System.Runtime.InteropServices.InAttribute()] bool pVal);
        
        /// <summary>
        /// TableColumnDelimiter crosses as a BSTR string like ICCFileName, so the wrapper does not
        /// restrict it to a single character.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743858)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string get_TableColumnDelimiter();
        
        /// <summary>
        /// Whatever string is passed here goes to the COM object unchanged, including an empty
        /// string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743858)]
        public virtual extern void set_TableColumnDelimiter([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string pVal);
        
        /// <summary>
        /// ColorConversionOptions has only a getter, so the options object itself cannot be
        /// replaced through this class. It comes back as an interface pointer typed as
        /// VGCore.StructColorConversionOptions.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743860)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern VGCore.StructColorConversionOptions get_ColorConversionOptions();
    }
}
