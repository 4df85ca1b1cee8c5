/*
 * Wraps an extrude vanishing point coclass with one extern method, which is dispatched by its
 * DispId.
 */
namespace VGCore
{
    using System.Runtime.InteropServices;

    [Guid("FCFD003F-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class ExtrudeVanishingPointClass : ExtrudeVanishingPoint, IVGExtrudeVanishingPoint
    {
        /// <summary>
        /// Source is passed to the object as a COM interface pointer, and the bool result is the
        /// object's own.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743817)]
        public virtual extern bool Share(
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] 
                        EffectExtrude Source);
    }
}
