/*
 * Wraps a creatable COM effect object that can be cleared or separated, with Separate handing back
 * the separated shapes as a ShapeRange.
 */
namespace VGCore
{
    using System.Runtime.InteropServices;

    [Guid("FCFD002C-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class EffectClass : Effect, IVGEffect
    {
        /// <summary>
        /// Takes no arguments and returns nothing, so a failure reported by the COM call can
        /// surface only as an exception.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743823)]
        public virtual extern void Clear();

        /// <summary>
        /// The resulting ShapeRange is returned as an interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743824)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ShapeRange Separate();
    }
}
