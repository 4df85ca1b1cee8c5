/*
 * Declares a creatable COM wrapper for a duotone ink with the same four attributes as the other
 * wrappers. Its extern members have no managed body and are dispatched to the COM object by their
 * DispIds. Handles are read and written by index, added and searched by x and y, removed by index,
 * and read or replaced in bulk as arrays. Curve levels are read one at a time or as an array, and
 * Load and Save pass a file name as a BSTR and return the object's bool.
 */
namespace VGCore
{
    using System.Runtime.InteropServices;

    [Guid("FCFD0029-7C8C-4859-BDB7-06F555C4AAF0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class DuotoneInkClass : DuotoneInk, IVGDuotoneInk
    {
        [System.Runtime.InteropServices.DispId(1610743813)]
        public virtual extern int get_HandleY(
                        [System.Runtime.InteropServices.In()] 
                        int Index);

        /// <summary>
        /// Shares its DispId with get_HandleY because the two are the get and put accessors of one
        /// indexed property; pVal is the value written at Index.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743813)]
        public virtual extern void set_HandleY(
                        [System.Runtime.InteropServices.In()] 
                        int Index,
                        [System.Runtime.InteropServices.In()] 
                        int pVal);

        [System.Runtime.InteropServices.DispId(1610743815)]
        public virtual extern int AddHandle(
                        [System.Runtime.InteropServices.In()] 
                        int x,
                        [System.Runtime.InteropServices.In()] 
                        int y);

        [System.Runtime.InteropServices.DispId(1610743816)]
        public virtual extern bool RemoveHandle(
                        [System.Runtime.InteropServices.In()] 
                        int Index);

        [System.Runtime.InteropServices.DispId(1610743817)]
        public virtual extern int FindHandle(
                        [System.Runtime.InteropServices.In()] 
                        int x,
                        [System.Runtime.InteropServices.In()] 
                        int y);

        [System.Runtime.InteropServices.DispId(1610743818)]
        public virtual extern bool Load(
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                        string FileName);

        [System.Runtime.InteropServices.DispId(1610743819)]
        public virtual extern bool Save(
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                        string FileName);

        [System.Runtime.InteropServices.DispId(1610743820)]
        public virtual extern int get_CurveLevel(
                        [System.Runtime.InteropServices.In()] 
                        int Index);

        [System.Runtime.InteropServices.DispId(1610743821)]
        public virtual extern void Reset();

        /// <summary>
        /// The object returns a SAFEARRAY, which reaches the caller as a System.Array, so elements
        /// come out as object and need a cast.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743822)]
        public virtual extern System.Array GetCurveLevels();

        [System.Runtime.InteropServices.DispId(1610743823)]
        public virtual extern System.Array GetHandles();

        /// <summary>
        /// HandleArray is marshaled as a VARIANT because UnmanagedType.Struct is applied to an
        /// object, so a managed array reaches the COM object wrapped in one; when NumElements is
        /// omitted, -1 is passed.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610743824)]
        public virtual extern void PutHandles(
                        [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] 
                        object HandleArray,
                        [System.Runtime.InteropServices.In()] 
                        int NumElements = -1);
    }
}
