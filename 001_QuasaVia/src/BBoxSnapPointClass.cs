/*
 * Wraps a read-only COM snap point whose single property, Type, is fetched from the application as
 * a cdrReferencePoint on each read. The class stores nothing itself.
 */
namespace QuasaVia
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using VGCore;

    [ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("F3150008-2C6D-4630-B100-8F6EE502AF96")]
    public class BBoxSnapPointClass : IVGBBoxSnapPoint, BBoxSnapPoint
    {
        [DispId(0x60020000)]
        public virtual extern VGCore.cdrReferencePoint Type
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
            get;
        }
    }
}
