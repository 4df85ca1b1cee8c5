/*
 * Exposes an ellipse's center and radii through a COM coclass wrapper. The setters take both
 * values in, and the getters return both through out parameters, so a caller declares two doubles
 * for each call.
 */
namespace VGCore
{
    using System.Runtime.InteropServices;

    [Guid("FCFD003C-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class EllipseClass : Ellipse, IVGEllipse
    {
        [System.Runtime.InteropServices.DispId(1610743824)]
        public virtual extern void SetCenterPosition(
                        [System.Runtime.InteropServices.In()] 
                        double PositionX,
                        [System.Runtime.InteropServices.In()] 
                        double PositionY);

        /// <summary>
        /// The object writes both coordinates into the out arguments, and the method itself returns
        /// nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743825)]
        public virtual extern void GetCenterPosition(
                        out double PositionX,
                        out double PositionY);

        /// <summary>
        /// When VRadius is omitted, 0 is passed to the object along with HRadius.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743826)]
        public virtual extern void SetRadius(
                        [System.Runtime.InteropServices.In()] 
                        double HRadius,
                        [System.Runtime.InteropServices.In()] 
                        double VRadius = 0);

        [System.Runtime.InteropServices.DispId(1610743827)]
        public virtual extern void GetRadius(
                        out double HRadius,
                        out double VRadius);
    }
}
