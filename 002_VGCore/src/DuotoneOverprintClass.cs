/*
 * Wraps a COM object, created from this Guid when the class is constructed, whose overprint values
 * can be reset or set as four integers.
 */
namespace VGCore
{
    using System.Runtime.InteropServices;

    [Guid("FCFD002A-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class DuotoneOverprintClass : DuotoneOverprint, IVGDuotoneOverprint
    {
        [System.Runtime.InteropServices.DispId(1610743818)]
        public virtual extern void Reset();

        /// <summary>
        /// Takes all four ink values by value in one call, in the order Cyan, Magenta, Yellow,
        /// Black; since all four are int, swapped arguments are not caught at compile time.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743819)]
        public virtual extern void SetValues(
                        [System.Runtime.InteropServices.In()] 
                        int Cyan,
                        [System.Runtime.InteropServices.In()] 
                        int Magenta,
                        [System.Runtime.InteropServices.In()] 
                        int Yellow,
                        [System.Runtime.InteropServices.In()] 
                        int Black);
    }
}
