/*
 * Represents one tab stop of a COM text object. Position, Alignment and Leadered are read and
 * written through paired get_ and set_ methods, Index is read-only, and Delete acts on the stop
 * itself. All members are extern runtime calls to the wrapped object.
 */
namespace QuasaVia
{
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// DefaultMember("Position"), together with dispatch id 0 on get_Position and set_Position,
    /// makes Position the value a late-bound caller gets or sets when it uses the object without
    /// naming a member.
    /// </summary>
    [Guid("F31500A4-2C6D-4630-B100-8F6EE502AF96"), ComImport, DefaultMember("Position"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class TextTabPositionClass : VGCore.IVGTextTabPosition, TextTabPosition
    {
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        public virtual extern double get_Position();
        [SpecialName, DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_Position([In] double pVal);
        /// <summary>
        /// get_Index has no set_ partner, so Index can be read but not assigned through this class.
        /// </summary>
        [SpecialName, DispId(0x60020002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_Index();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020003), SpecialName]
        public virtual extern VGCore.cdrTextTabAlignment get_Alignment();
        /// <summary>
        /// Each set_ method reuses its getter's dispatch id, which is how COM joins a get and a put
        /// into one property; changing one id without the other splits the property in two.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020003), SpecialName]
        public virtual extern void set_Alignment([In] VGCore.cdrTextTabAlignment pVal);
        [DispId(0x60020005), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_Leadered();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020005), SpecialName]
        public virtual extern void set_Leadered([In] bool pVal);
        [DispId(0x60020007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Delete();
    }
}
