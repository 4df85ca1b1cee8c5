/*
 * Binds a COM shape collection into .NET so managed code can enumerate shapes and pick subsets of
 * them. The class has no managed bodies: each extern method marked InternalCall under ComImport is
 * routed by the runtime to the underlying COM object, and each DispId gives the dispatch number
 * used for late-bound calls. Range, All and AllExcluding return ShapeRange objects, FindShape
 * returns one Shape, FindShapes returns a ShapeRange, and GetEnumerator lets foreach walk the
 * collection. No state is held on the managed side, so every call goes to the COM object.
 */
namespace VGCore {
    /// <summary>
    /// This class is a generated implementation of IVGShapes that is the
    /// default interface for ShapesClass.
    /// </summary>
    [global::System.Runtime.InteropServices.GuidAttribute("FCFD0078-7C8C-4859-BDB7-06F555C4AAF0")]
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public partial class ShapesClass :
        IVGShapes,
        Shapes,
        global::System.Collections.IEnumerable {
        /// <summary>
        /// DispId -4 is the COM standard dispatch number for a collection's enumerator. The custom
        /// marshaler adapts the COM IEnumVARIANT into a System.Collections.IEnumerator, which lets
        /// foreach iterate this class as an IEnumerable. Elements come back typed as object, so
        /// callers cast each one.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(-4)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern global::System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// The index array is passed by reference, marked in-only, as an array of VARIANTs, so each
        /// element can be any boxed value. The COM side decides which values it accepts as indexes,
        /// and the result comes back as a ShapeRange interface reference.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::VGCore.ShapeRange Range([global::System.Runtime.InteropServices.InAttribute()] ref object[] IndexArray);
        
        /// <summary>
        /// Takes no arguments and returns a ShapeRange wrapped as a COM interface reference. The
        /// COM object alone chooses which shapes it holds.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::VGCore.ShapeRange All();
        
        /// <summary>
        /// Has the same signature and marshaling as Range: a by-reference, in-only object array
        /// goes in and a ShapeRange interface comes back. An IndexArray built for one of the two
        /// can be passed to the other.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::VGCore.ShapeRange AllExcluding([global::System.Runtime.InteropServices.InAttribute()] ref object[] IndexArray);
        
        /// <summary>
        /// Every parameter is marked Optional, so C# callers may pass any subset by name. Omitted
        /// Type, StaticID and Recursive take cdrNoShape, 0 and true from DefaultParameterValue,
        /// while Name and Query carry no default-value attribute. Strings cross as BSTRs. For
        /// example, FindShape(Name: "x") sends Name "x", Type cdrNoShape, StaticID 0 and Recursive
        /// true, and the match returns as a single Shape interface reference.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::VGCore.Shape FindShape(
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, 
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.DefaultParameterValueAttribute(global::VGCore.cdrShapeType.cdrNoShape)] global::VGCore.cdrShapeType Type, 
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.DefaultParameterValueAttribute(0)] int StaticID, 
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.DefaultParameterValueAttribute(true)] bool Recursive, 
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Query);
        
        /// <summary>
        /// Like FindShape, but it has no StaticID parameter and returns a ShapeRange instead of one
        /// Shape. Omitted Type and Recursive default to cdrNoShape and true. Because the parameter
        /// order differs, positional arguments written for FindShape do not carry over: the third
        /// position is Recursive here but StaticID there.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::VGCore.ShapeRange FindShapes(
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, 
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.DefaultParameterValueAttribute(global::VGCore.cdrShapeType.cdrNoShape)] global::VGCore.cdrShapeType Type, 
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.DefaultParameterValueAttribute(true)] bool Recursive, 
                            [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Query);
    }
}
