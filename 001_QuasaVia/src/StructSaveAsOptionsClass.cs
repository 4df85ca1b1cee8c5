/*
 * Exposes the save-as/export settings of a COM options object as get_/set_ pairs, and each pair
 * shares one DispId so dispatch treats it as a single property. Nothing is stored on the managed
 * side: every accessor is an InternalCall that reads or writes the COM object directly. Creating
 * the class asks COM for the object registered under the class Guid.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace QuasaVia
{
    /// <summary>
    /// Wrapper for the save-as/export options coclass. Like every extern here, a failing HRESULT
    /// from a call surfaces as a COMException rather than a return value.
    /// </summary>
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("F315008A-2C6D-4630-B100-8F6EE502AF96")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class StructSaveAsOptionsClass : VGCore.IVGStructSaveAsOptions, StructSaveAsOptions
    {
        /// <summary>
        /// Ids advance by two per property: 1610743808 for Filter, 1610743810 for Version, and so
        /// on up to 1610743824 for KeepAppearance. Keep each setter's id equal to its getter's.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743808)]
        public virtual extern void set_Filter([In] VGCore.cdrFilter pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743808)]
        public virtual extern VGCore.cdrFilter get_Filter();

        /// <summary>
        /// The enum crosses the boundary as its underlying integer, so an undeclared version value
        /// reaches the COM object without a check here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743810)]
        public virtual extern void set_Version([In] VGCore.cdrFileVersion pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743810)]
        public virtual extern VGCore.cdrFileVersion get_Version();

        /// <summary>
        /// FHidden is the hidden flag. The property stays callable but is kept out of object
        /// browsers and IntelliSense built from the type library.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743812)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void set_ThumbnailSize([In] VGCore.cdrThumbnailSize pVal);

        /// <summary>
        /// The getter also carries FHidden, so the whole property, not just the setter, stays out
        /// of the browsers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743812)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern VGCore.cdrThumbnailSize get_ThumbnailSize();

        /// <summary>
        /// As with Version, the range enum is passed through with no managed-side check.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743814)]
        public virtual extern void set_Range([In] VGCore.cdrExportRange pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743814)]
        public virtual extern VGCore.cdrExportRange get_Range();

        /// <summary>
        /// This and the flags below are plain bool pairs, and each write goes straight to the COM
        /// object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743816)]
        public virtual extern void set_Overwrite([In] bool pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743816)]
        public virtual extern bool get_Overwrite();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743818)]
        public virtual extern void set_EmbedICCProfile([In] bool pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743818)]
        public virtual extern bool get_EmbedICCProfile();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743820)]
        public virtual extern void set_EmbedVBAProject([In] bool pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743820)]
        public virtual extern bool get_EmbedVBAProject();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743822)]
        public virtual extern void set_IncludeCMXData([In] bool pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743822)]
        public virtual extern bool get_IncludeCMXData();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743824)]
        public virtual extern void set_KeepAppearance([In] bool pVal);

        /// <summary>
        /// Reading a flag returns the COM object's current value, not a copy cached from an earlier
        /// set_ call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743824)]
        public virtual extern bool get_KeepAppearance();
    }
}
