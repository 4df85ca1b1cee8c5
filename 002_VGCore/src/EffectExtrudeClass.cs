/*
 * Wraps a creatable COM extrusion object. Lights are addressed by an integer index and can be read
 * or written one value at a time through the LightPosition and LightIntensity getter and setter
 * pairs, or written together through SetLight. Rotate, SetBevel and CopyFrom change the rest of
 * the extrusion. Setting a light's position and intensity separately takes two calls to the COM
 * object, while SetLight takes one.
 */
namespace VGCore
{
    using System.Runtime.InteropServices;

    [Guid("FCFD0034-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class EffectExtrudeClass : EffectExtrude, IVGEffectExtrude
    {
        /// <summary>
        /// Index selects which light is read; no range check happens in this wrapper, so an
        /// out-of-range index is left to the COM object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743842)]
        public virtual extern cdrExtrudeLightPosition get_LightPosition(
                        [System.Runtime.InteropServices.In()] 
                        int Index);

        /// <summary>
        /// get_LightPosition and set_LightPosition form one indexed property, so their DispIds have
        /// to stay equal.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743842)]
        public virtual extern void set_LightPosition(
                        [System.Runtime.InteropServices.In()] 
                        int Index,
                        [System.Runtime.InteropServices.In()] 
                        cdrExtrudeLightPosition pVal);

        /// <summary>
        /// Takes only the light index and returns that light's intensity as an int.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743844)]
        public virtual extern int get_LightIntensity(
                        [System.Runtime.InteropServices.In()] 
                        int Index);

        /// <summary>
        /// This pairs with get_LightIntensity the same way LightPosition pairs its getter and
        /// setter, so the two must keep one DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743844)]
        public virtual extern void set_LightIntensity(
                        [System.Runtime.InteropServices.In()] 
                        int Index,
                        [System.Runtime.InteropServices.In()] 
                        int pVal);

        /// <summary>
        /// Takes three angles in one call, one for each axis, and passes them on unchanged, so
        /// their units and the order in which they apply rest with the COM object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743852)]
        public virtual extern void Rotate(
                        [System.Runtime.InteropServices.In()] 
                        double AngleX,
                        [System.Runtime.InteropServices.In()] 
                        double AngleY,
                        [System.Runtime.InteropServices.In()] 
                        double AngleZ);

        /// <summary>
        /// Depth, angle and the bevel-only flag are always set together, so changing one means
        /// supplying values for the other two as well.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743853)]
        public virtual extern void SetBevel(
                        [System.Runtime.InteropServices.In()] 
                        double Depth,
                        [System.Runtime.InteropServices.In()] 
                        double Angle,
                        [System.Runtime.InteropServices.In()] 
                        bool ShowBevelOnly);

        /// <summary>
        /// Index picks the light, as in the indexed getters and setters, and the position and
        /// intensity are written in the same call.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743854)]
        public virtual extern void SetLight(
                        [System.Runtime.InteropServices.In()] 
                        int Index,
                        [System.Runtime.InteropServices.In()] 
                        cdrExtrudeLightPosition Position,
                        [System.Runtime.InteropServices.In()] 
                        int LightIntensity);

        /// <summary>
        /// Source crosses as a COM interface pointer, and nothing is returned.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743855)]
        public virtual extern void CopyFrom(
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] 
                        EffectExtrude Source);
    }
}
