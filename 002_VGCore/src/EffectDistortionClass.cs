/*
 * Wraps a creatable COM distortion object with one argument-less call that centers the distortion.
 */
namespace VGCore
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Because of ComImport, constructing this class creates the COM object identified by this
    /// Guid.
    /// </summary>
    [Guid("FCFD0031-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class EffectDistortionClass : EffectDistortion, IVGEffectDistortion
    {
        [System.Runtime.InteropServices.DispId(1610743822)]
        public virtual extern void CenterDistortion();
    }
}
