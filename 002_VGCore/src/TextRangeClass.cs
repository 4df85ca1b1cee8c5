/*
 * Exposes a COM text range object to managed code through an imported, creatable coclass that has
 * no generated class interface. Each method is an extern stub with no managed body, and the
 * runtime forwards each call to the COM object under the listed dispatch id. Strings cross as
 * BSTRs, and ranges come back as TextRange interface pointers. A range returned by Duplicate,
 * Paste, Range or an insert or replace call can therefore be passed straight back into Combine,
 * InRange, IsSame or CopyAttributes. The DefaultMember attribute makes Text the member a
 * late-bound caller reaches when it uses the object without naming a member.
 */
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace VGCore
{
    /// <summary>
    /// CoClass: TextRange
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("FCFD00A2-7C8C-4859-BDB7-06F555C4AAF0")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [DefaultMember("Text")]
    public class TextRangeClass :
        TextRange,
        IVGTextRange
    {
        #region Methods

        /// <summary>
        /// Returns a separate TextRange interface rather than this instance, so later calls on the
        /// result do not go through this object's wrapper.
        /// </summary>
        [DispId(1610743822)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TextRange Duplicate();

        /// <summary>
        /// Delete, Select and Copy take no arguments and return nothing, so success can only be
        /// seen as the absence of a COM exception.
        /// </summary>
        [DispId(1610743886)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Delete();

        [DispId(1610743887)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Select();

        [DispId(1610743888)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Copy();

        /// <summary>
        /// Paste hands back a TextRange interface that can be used like any other range object in
        /// the calls below.
        /// </summary>
        [DispId(1610743889)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TextRange Paste();

        /// <summary>
        /// The Case value crosses as the plain enum value, with no managed check that it is a
        /// defined member of cdrTextChangeCase.
        /// </summary>
        [DispId(1610743890)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void ChangeCase([In] cdrTextChangeCase Case);

        /// <summary>
        /// Start and End pass through unchecked. An End below Start, or a position past the text,
        /// reaches the COM object exactly as given.
        /// </summary>
        [DispId(1610743891)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetRange([In] int Start, [In] int End);

        /// <summary>
        /// Only Text is required. An omitted LanguageID sends cdrLanguageNone and an omitted
        /// CharSet sends cdrCharSetMixed. Font is optional with no default value, so a C# caller
        /// that leaves it out passes a null string.
        /// </summary>
        [DispId(1610743896)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TextRange InsertBefore([In, MarshalAs(UnmanagedType.BStr)] string Text, [In, Optional, DefaultParameterValue(cdrTextLanguage.cdrLanguageNone)] cdrTextLanguage LanguageID, [In, Optional, DefaultParameterValue(cdrTextCharSet.cdrCharSetMixed)] cdrTextCharSet CharSet, [In, Optional, MarshalAs(UnmanagedType.BStr)] string Font);

        /// <summary>
        /// Has the same parameters, defaults and marshaling as InsertBefore. On the managed side it
        /// differs only in its dispatch id.
        /// </summary>
        [DispId(1610743897)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TextRange InsertBeforeWide([In, MarshalAs(UnmanagedType.BStr)] string Text, [In, Optional, DefaultParameterValue(cdrTextLanguage.cdrLanguageNone)] cdrTextLanguage LanguageID, [In, Optional, DefaultParameterValue(cdrTextCharSet.cdrCharSetMixed)] cdrTextCharSet CharSet, [In, Optional, MarshalAs(UnmanagedType.BStr)] string Font);

        /// <summary>
        /// Uses the same optional-parameter defaults as InsertBefore and returns a new TextRange
        /// interface.
        /// </summary>
        [DispId(1610743898)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TextRange InsertAfter([In, MarshalAs(UnmanagedType.BStr)] string Text, [In, Optional, DefaultParameterValue(cdrTextLanguage.cdrLanguageNone)] cdrTextLanguage LanguageID, [In, Optional, DefaultParameterValue(cdrTextCharSet.cdrCharSetMixed)] cdrTextCharSet CharSet, [In, Optional, MarshalAs(UnmanagedType.BStr)] string Font);

        /// <summary>
        /// Mirrors InsertAfter's signature and defaults under its own dispatch id.
        /// </summary>
        [DispId(1610743899)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TextRange InsertAfterWide([In, MarshalAs(UnmanagedType.BStr)] string Text, [In, Optional, DefaultParameterValue(cdrTextLanguage.cdrLanguageNone)] cdrTextLanguage LanguageID, [In, Optional, DefaultParameterValue(cdrTextCharSet.cdrCharSetMixed)] cdrTextCharSet CharSet, [In, Optional, MarshalAs(UnmanagedType.BStr)] string Font);

        /// <summary>
        /// Shares the InsertBefore defaults. An omitted Font again arrives as a null BSTR.
        /// </summary>
        [DispId(1610743900)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TextRange Replace([In, MarshalAs(UnmanagedType.BStr)] string Text, [In, Optional, DefaultParameterValue(cdrTextLanguage.cdrLanguageNone)] cdrTextLanguage LanguageID, [In, Optional, DefaultParameterValue(cdrTextCharSet.cdrCharSetMixed)] cdrTextCharSet CharSet, [In, Optional, MarshalAs(UnmanagedType.BStr)] string Font);

        /// <summary>
        /// Mirrors Replace's signature and defaults under its own dispatch id.
        /// </summary>
        [DispId(1610743901)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TextRange ReplaceWide([In, MarshalAs(UnmanagedType.BStr)] string Text, [In, Optional, DefaultParameterValue(cdrTextLanguage.cdrLanguageNone)] cdrTextLanguage LanguageID, [In, Optional, DefaultParameterValue(cdrTextCharSet.cdrCharSetMixed)] cdrTextCharSet CharSet, [In, Optional, MarshalAs(UnmanagedType.BStr)] string Font);

        /// <summary>
        /// Builds a TextRange from two int positions. As with SetRange, nothing on the managed side
        /// orders or bounds them.
        /// </summary>
        [DispId(1610743902)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TextRange Range([In] int Start, [In] int End);

        /// <summary>
        /// Type is required, and each float that is left out is sent as -1. To set ParaAfter alone,
        /// a caller must still supply LineSpacing and ParaBefore, for example as -1 each, or use
        /// named arguments.
        /// </summary>
        [DispId(1610743903)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetLineSpacing([In] cdrLineSpacingType Type, [In] float LineSpacing = -1F, [In] float ParaBefore = -1F, [In] float ParaAfter = -1F);

        /// <summary>
        /// Called with no argument, ToEnd is sent as true.
        /// </summary>
        [DispId(1610743906)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Collapse([In] bool ToEnd = true);

        /// <summary>
        /// Range must be a TextRange from this library, such as one returned by Duplicate or Range,
        /// because it is marshaled as a COM interface pointer.
        /// </summary>
        [DispId(1610743907)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Combine([In, MarshalAs(UnmanagedType.Interface)] TextRange Range);

        /// <summary>
        /// InRange and IsSame both take another range as an interface pointer and return a bool.
        /// </summary>
        [DispId(1610743908)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool InRange([In, MarshalAs(UnmanagedType.Interface)] TextRange Range);

        [DispId(1610743909)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsSame([In, MarshalAs(UnmanagedType.Interface)] TextRange Range);

        [DispId(1610743935)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void ApplyNoEffect();

        /// <summary>
        /// Every parameter has a default. Symbol and Font arrive as null strings when omitted, Size
        /// and BaselineShift as 0, HorizontalPosition as 0, and HangingIndent as true.
        /// </summary>
        [DispId(1610743936)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void ApplyBulletEffect([In, Optional, MarshalAs(UnmanagedType.BStr)] string Symbol, [In, Optional, MarshalAs(UnmanagedType.BStr)] string Font, [In] float Size = 0F, [In] float BaselineShift = 0F, [In] double HorizontalPosition = 0D, [In] bool HangingIndent = true);

        /// <summary>
        /// HangingIndent defaults to false here, unlike ApplyBulletEffect where it defaults to
        /// true. LinesDropped defaults to 3 and DistanceFromText to 0.
        /// </summary>
        [DispId(1610743937)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void ApplyDropCapEffect([In] int LinesDropped = 3, [In] double DistanceFromText = 0D, [In] bool HangingIndent = false);

        /// <summary>
        /// The filter defaults to cdrTextPropertyAll. The result is a TextRanges interface, the
        /// same type that TextRangesClass implements and enumerates.
        /// </summary>
        [DispId(1610743940)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TextRanges EnumRanges([In] cdrTextPropertySet PropertyFilter = cdrTextPropertySet.cdrTextPropertyAll);

        /// <summary>
        /// The result is marshaled as a VARIANT, so its managed type depends on the variant type
        /// the COM object returns. Callers must test or cast it.
        /// </summary>
        [DispId(1610743941)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object Evaluate([In, MarshalAs(UnmanagedType.BStr)] string Expression);

        /// <summary>
        /// The Query string is sent as a BSTR without any managed parsing, and the matches come
        /// back as a TextRanges collection.
        /// </summary>
        [DispId(1610743942)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TextRanges FindRanges([In, MarshalAs(UnmanagedType.BStr)] string Query);

        [DispId(1610743944)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Straighten();

        [DispId(1610743945)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AlignToBaseline();

        /// <summary>
        /// SourceRange is a second TextRange interface, marshaled the same way as the Combine
        /// argument.
        /// </summary>
        [DispId(1610743948)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void CopyAttributes([In, MarshalAs(UnmanagedType.Interface)] TextRange SourceRange);

        /// <summary>
        /// Returns an int for the named feature. That int can be handed back as State to
        /// SetOpenTypeFeature.
        /// </summary>
        [DispId(1610743949)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern int GetOpenTypeFeature([In, MarshalAs(UnmanagedType.BStr)] string Feature);

        [DispId(1610743950)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetOpenTypeFeature([In, MarshalAs(UnmanagedType.BStr)] string Feature, [In] int State);

        /// <summary>
        /// StyleName is sent as a BSTR with no managed lookup or validation.
        /// </summary>
        [DispId(1610743953)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void ApplyStyle([In, MarshalAs(UnmanagedType.BStr)] string StyleName);

        #endregion
    }
}
