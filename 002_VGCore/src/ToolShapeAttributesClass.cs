/*
 * Wraps a COM object that collects settings for a tool shape through a series of setters, each an
 * extern stub forwarded by dispatch id. The dispatch ids run consecutively from SetCanResize to
 * SetDefaultShapename. Boolean setters each take a single flag. String setters take a BSTR that
 * the managed side passes on without parsing. None of the setters returns a value, so a rejected
 * setting shows up only as a COM exception.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace VGCore
{
    /// <summary>
    /// CoClass: ToolShapeAttributes
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("FCFD00C6-7C8C-4859-BDB7-06F555C4AAF0")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class ToolShapeAttributesClass :
        ToolShapeAttributes,
        IVGToolShapeAttributes
    {
        #region Methods

        /// <summary>
        /// The setters from here through SetRegenerateOnStyleChange each take one bool. Each call
        /// sends just that flag and leaves any other setting untouched on the managed side.
        /// </summary>
        [DispId(1610743808)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetCanResize([In] bool val);

        [DispId(1610743809)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetCanRotate([In] bool val);

        [DispId(1610743810)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetCanSkew([In] bool val);

        [DispId(1610743811)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetCanSizeDisproportionally([In] bool val);

        [DispId(1610743812)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetCanApplyNonlinearTransforms([In] bool val);

        /// <summary>
        /// SetRegenerateOnTransform and SetRegenerateOnStyleChange use the same single-bool form as
        /// the capability setters above.
        /// </summary>
        [DispId(1610743813)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetRegenerateOnTransform([In] bool val);

        [DispId(1610743814)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetRegenerateOnStyleChange([In] bool val);

        /// <summary>
        /// The value is a string, not a Guid, so a malformed identifier is not caught before the
        /// call reaches the COM object.
        /// </summary>
        [DispId(1610743815)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetPropertyBarGuid([In, MarshalAs(UnmanagedType.BStr)] string val);

        /// <summary>
        /// Like SetPropertyBarGuid, this takes the identifier as a raw string that is sent as a
        /// BSTR.
        /// </summary>
        [DispId(1610743816)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetContextMenuGuid([In, MarshalAs(UnmanagedType.BStr)] string val);

        /// <summary>
        /// The identifier travels as an unparsed BSTR, exactly as in the other Guid setters.
        /// </summary>
        [DispId(1610743817)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetObjectManagerBitmapGuid([In, MarshalAs(UnmanagedType.BStr)] string val);

        /// <summary>
        /// Same string-to-BSTR form as the other Guid setters, with no managed format check.
        /// </summary>
        [DispId(1610743818)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetEditStateGuid([In, MarshalAs(UnmanagedType.BStr)] string val);

        /// <summary>
        /// The name is sent as a BSTR. Unlike the setters above, it is a plain name rather than an
        /// identifier.
        /// </summary>
        [DispId(1610743819)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetDefaultShapename([In, MarshalAs(UnmanagedType.BStr)] string val);

        #endregion
    }
}
