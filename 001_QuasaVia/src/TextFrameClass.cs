/*
 * Wraps one text frame of the VGCore object model in a class with no fields, so every value a
 * caller reads or writes lives in the COM object and each call goes straight through to it.
 * Previous, Next, Index, IsFirst and IsLast place the frame among its neighbours. ColumnCount,
 * ColumnWidth, ColumnGutter and SetColumns cover its columns, Container, Path and FrameShape
 * return related shapes, and LinkTo and UnLink take or drop a Shape. The Range getter carries
 * dispatch id 0, the COM default member, so a late-bound caller that uses a frame as a plain value
 * gets its TextRange. Read-write properties appear as get_ and set_ pairs that share one dispatch
 * id.
 */
namespace QuasaVia {
    /// <summary>TextFrame interface</summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.Guid("F315009E-2C6D-4630-B100-8F6EE502AF96")]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class TextFrameClass : VGCore.IVGTextFrame, TextFrame {
        
        /// <summary>
        /// The text frame, indent level style, line and paragraph classes follow one pattern. ComImport
        /// with this Guid means constructing the class asks COM for the class with that CLSID, and
        /// FCanCreate marks it as creatable. The members have no bodies: InternalCall routes each call
        /// through the runtime to the COM object. ClassInterfaceType.None stops a class interface from
        /// being generated, so callers reach the members through IVGTextFrame or TextFrame.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern VGCore.TextRange get_Range();
        
        /// <summary>
        /// Previous and Next return neighbouring frames as TextFrame interfaces, which the
        /// Interface marshaling wraps in runtime callable wrappers. Together with Index, IsFirst
        /// and IsLast they let a caller step from frame to frame without going through a
        /// collection.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern VGCore.TextFrame get_Previous();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern VGCore.TextFrame get_Next();
        
        /// <summary>
        /// Index is a plain int with no marshaling attribute, and the COM object decides which
        /// value the first frame gets.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int get_Index();
        
        /// <summary>
        /// Empty, IsFirst and IsLast have only getters under their dispatch ids, so they are
        /// read-only. Their bool results use the default COM interop marshaling as VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool get_Empty();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool get_IsFirst();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool get_IsLast();
        
        /// <summary>
        /// The getter and setter both use dispatch id 1610743815, which is how COM binds one
        /// property's read and write. A late-bound caller chooses between them by call kind, so
        /// changing one id without the other would split the property in two.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.cdrVerticalAlignment get_VerticalAlignment();
        
        /// <summary>
        /// The In attribute sends the enum one way only, as its underlying integer, so a value
        /// outside the defined cdrVerticalAlignment members still reaches the COM object unchanged.
        /// The next member's id is 1610743817, not 1610743816, and late-bound callers dispatch by
        /// these ids, so they stay as written.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_VerticalAlignment([System.Runtime.InteropServices.In()] VGCore.cdrVerticalAlignment pVal);
        
        /// <summary>
        /// Multicolumn and ColumnCount are read-only. Among the column members, only SetColumns
        /// takes values to write.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool get_Multicolumn();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int get_ColumnCount();
        
        /// <summary>
        /// ColumnWidth and ColumnGutter each take a column Index and return one double per call, so
        /// reading every column takes one call per index. The COM object decides which Index values
        /// it accepts.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern double get_ColumnWidth([System.Runtime.InteropServices.In()] int Index);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern double get_ColumnGutter([System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// NumColumns goes over as an int and EqualColumns as a VARIANT_BOOL. WidthsAndGutters is a
        /// by-reference object array, which COM interop marshals by default as a SAFEARRAY of
        /// VARIANTs, so every element must be a value a VARIANT can hold, such as a double.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetColumns([System.Runtime.InteropServices.In()] int NumColumns, [System.Runtime.InteropServices.In()] bool EqualColumns, [System.Runtime.InteropServices.In()] ref object[] WidthsAndGutters);
        
        /// <summary>
        /// The Shape argument is typed as the VGCore Shape interface and passed as an interface
        /// pointer. UnLink, below, takes no argument at all.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void LinkTo([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] VGCore.Shape Shape);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743823)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void UnLink();
        
        /// <summary>
        /// Container, Path and FrameShape each return a Shape interface, and IsInsideContainer and
        /// IsFittedToPath are bool getters beside them. All five are read-only.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743824)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern VGCore.Shape get_Container();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743825)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool get_IsInsideContainer();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743826)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool get_IsFittedToPath();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743827)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern VGCore.Shape get_Path();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743828)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern VGCore.Shape get_FrameShape();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743829)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern VGCore.Fill get_Fill();
        
        /// <summary>
        /// Fill is read-write. set_Fill shares dispatch id 1610743829 with get_Fill and hands a
        /// Fill interface pointer to the COM object, and Outline continues at 1610743831.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743829)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_Fill([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] VGCore.Fill ppVal);
        
        /// <summary>
        /// FRestricted marks both Outline accessors as restricted in the type library, which COM
        /// type browsers and macro languages treat as hidden. In C# both methods remain public.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743831)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern VGCore.Outline get_Outline();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743831)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        public virtual extern void set_Outline([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] VGCore.Outline ppVal);
    }
}
