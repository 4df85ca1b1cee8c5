/*
 * Wraps a single COM tab-position object whose only extern method is forwarded by dispatch id.
 * DefaultMember makes Position the member a late-bound caller reaches by default.
 */
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace VGCore
{
    /// <summary>
    /// CoClass: TextTabPosition
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("FCFD00A4-7C8C-4859-BDB7-06F555C4AAF0")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [DefaultMember("Position")]
    public class TextTabPositionClass :
        TextTabPosition,
        IVGTextTabPosition
    {
        #region Methods

        /// <summary>
        /// Takes no arguments and returns nothing, so a failure shows up only as a COM exception.
        /// </summary>
        [DispId(1610743815)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Delete();

        #endregion
    }
}
