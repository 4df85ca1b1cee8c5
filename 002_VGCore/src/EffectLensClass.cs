/*
 * Wraps a creatable COM lens object that can be frozen, unfrozen, or ungrouped into a ShapeRange.
 */
namespace VGCore
{
    using System.Runtime.InteropServices;

    [Guid("FCFD0035-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class EffectLensClass : EffectLens, IVGEffectLens
    {
        /// <summary>
        /// Freeze and Unfreeze are separate argument-less calls with no result, and this wrapper
        /// has no fields, so it holds no frozen flag of its own.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743810)]
        public virtual extern void Freeze();

        [System.Runtime.InteropServices.DispId(1610743811)]
        public virtual extern void Unfreeze();

        /// <summary>
        /// The resulting ShapeRange is returned as an interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743812)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ShapeRange Ungroup();
    }
}
