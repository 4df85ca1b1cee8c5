/*
 * Managed wrapper over a COM OLE object coclass; every method is an extern stub bound to a DispId,
 * so the calls go straight to the COM implementation with no managed checks. A failing HRESULT
 * surfaces as an exception translated by the interop layer.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;
namespace VGCore
{
    [ComImport()]
    [Guid("FCFD0059-7C8C-4859-BDB7-06F555C4AAF0")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class OLEClass : IVGOLE, OLE
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743819)]
        public virtual extern void Edit();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743820)]
        public virtual extern void Open();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743821)]
        public virtual extern void Activate();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743822)]
        public virtual extern void Deactivate();

        /// <summary>
        /// VerbID is passed through unchanged as a 32-bit integer; which values are accepted is
        /// decided by the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743823)]
        public virtual extern void DoVerb(int VerbID);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743826)]
        public virtual extern void UpdateLink();
    }
}
