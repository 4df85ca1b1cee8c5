/*
 * Wraps a COM tool shape whose single extern method receives everything needed to build a shape in
 * one call, forwarded by dispatch id.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace VGCore
{
    /// <summary>
    /// CoClass: ToolShape
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("FCFD00C7-7C8C-4859-BDB7-06F555C4AAF0")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class ToolShapeClass :
        ToolShape,
        IVGToolShape
    {
        #region Methods

        /// <summary>
        /// The first four arguments must be COM interface objects of this library: Layer,
        /// Properties, Style and TransformMatrix. IsPreviewOnly is the only value-type argument.
        /// </summary>
        [DispId(1610743808)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void OnGenerateShape([In, MarshalAs(UnmanagedType.Interface)] Layer Parent, [In, MarshalAs(UnmanagedType.Interface)] Properties ObjectProperties, [In, MarshalAs(UnmanagedType.Interface)] Style pStyleAttributes, [In, MarshalAs(UnmanagedType.Interface)] TransformMatrix pTransformation, [In] bool IsPreviewOnly);

        #endregion
    }
}
