/*
 * Wraps a creatable COM drop-shadow object whose offset is set as an X and Y pair in one call.
 */
namespace VGCore
{
    using System.Runtime.InteropServices;

    [Guid("FCFD0032-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class EffectDropShadowClass : EffectDropShadow, IVGEffectDropShadow
    {
        /// <summary>
        /// Both offsets are doubles passed in only, so setting one axis still requires passing a
        /// value for the other.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743832)]
        public virtual extern void SetOffset(
                        [System.Runtime.InteropServices.In()] 
                        double OffsetX,
                        [System.Runtime.InteropServices.In()] 
                        double OffsetY);
    }
}
