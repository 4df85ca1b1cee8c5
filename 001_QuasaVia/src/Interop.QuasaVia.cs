namespace QuasaVia
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using VGCore;

    /// <summary>
    /// A ComImport class has no managed body. "new ArrowHeadClass()" asks COM to create the object
    /// registered under this Guid, and throws a COMException if no such class is registered. Every
    /// member below only forwards to that object.
    /// </summary>
    [ComImport, Guid("F3150005-2C6D-4630-B100-8F6EE502AF96"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
    public class ArrowHeadClass : IVGArrowHead, ArrowHead
    {
        /// <summary>
        /// Late-bound calls are routed by DispId, not by name, so each id must equal the member id
        /// in the application's type library. Ids run in declaration order, so neither renumber nor
        /// reorder these members.
        /// </summary>
        [DispId(0x60020000)]
        public virtual extern int Index
        {
            // InternalCall with the Runtime code type makes the CLR supply the body as a COM call.
            // A failing HRESULT from the application comes back as an exception rather than a
            // return value.
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
            get;
        }
        [DispId(0x60020001)]
        public virtual extern VGCore.Curve Curve
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020001)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(0x60020002)]
        public virtual extern double BaseOutlineScale
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020002)]
            get;
        }
        [DispId(0x60020003)]
        public virtual extern double CenterX
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020003)]
            get;
        }
        [DispId(0x60020004)]
        public virtual extern double CenterY
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020004)]
            get;
        }
        [DispId(0x60020005)]
        public virtual extern double LineOffset
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020005)]
            get;
        }
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern VGCore.ArrowHead BindToDocument([MarshalAs(UnmanagedType.Interface), In] VGCore.Document Document);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020007)]
        public virtual extern bool CompareWith([MarshalAs(UnmanagedType.Interface), In] VGCore.ArrowHead ArrowHead);
        [DispId(0x60020008)]
        public virtual extern string Name
        {
            // Strings cross as BSTRs in both directions, and a null string passes as a null BSTR.
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020008)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020008)]
            [param: MarshalAs(UnmanagedType.BStr), In]
            set;
        }
        /// <summary>
        /// A property with both a getter and a setter takes two slots in the id sequence, which is
        /// why 0x60020009 is absent after Name. The same skip repeats after each settable property
        /// in this file.
        /// </summary>
        [DispId(0x6002000a)]
        public virtual extern string DisplayName
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000a)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
    }

    [TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComImport, Guid("F3150006-2C6D-4630-B100-8F6EE502AF96")]
    public class ArrowHeadOptionsClass : IVGArrowHeadOptions, ArrowHeadOptions
    {
        [DispId(0x60020000)]
        public virtual extern double Length
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
            [param: In]
            set;
        }
        [DispId(0x60020002)]
        public virtual extern double Width
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020002)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020002)]
            [param: In]
            set;
        }
        [DispId(0x60020004)]
        public virtual extern double OffsetX
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020004)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020004)]
            [param: In]
            set;
        }
        [DispId(0x60020006)]
        public virtual extern double OffsetY
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020006)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020006)]
            [param: In]
            set;
        }
        [DispId(0x60020008)]
        public virtual extern bool FlipHorizontal
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020008)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020008)]
            [param: In]
            set;
        }
        [DispId(0x6002000a)]
        public virtual extern bool FlipVertical
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000a)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000a)]
            [param: In]
            set;
        }
        /// <summary>
        /// The enum is passed as its underlying integer value, so the application receives whatever
        /// number the cdrFlipAxes member holds.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000c)]
        public virtual extern void Flip([In] VGCore.cdrFlipAxes Axes);
        [DispId(0x6002000d)]
        public virtual extern double RotationAngle
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000d)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000d)]
            [param: In]
            set;
        }
        [DispId(0x6002000f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CopyAssign([MarshalAs(UnmanagedType.Interface), In] VGCore.ArrowHeadOptions Source);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020010), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern VGCore.ArrowHeadOptions GetCopy();
        /// <summary>
        /// Id 0x60020011 continues the sequence after GetCopy. It is a separate member from
        /// FlipVertical at 0x6002000a, not an alias handled on this side.
        /// </summary>
        [DispId(0x60020011)]
        public virtual extern bool FlipVerical
        {
            // TypeLibFunc(0x40) is the FHidden flag: the type library marks this property hidden
            // from object browsers, but it stays callable from .NET.
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020011), TypeLibFunc(0x40)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020011), TypeLibFunc(0x40)]
            [param: In]
            set;
        }
    }

    /// <summary>
    /// Implementing IEnumerable lets foreach walk the collection. The enumerator always comes from
    /// the COM object, through the marshaler declared on GetEnumerator.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("F3150007-2C6D-4630-B100-8F6EE502AF96")]
    public class ArrowHeadsClass : IVGArrowHeads, ArrowHeads, IEnumerable
    {
        [DispId(0x60020000)]
        public virtual extern VGCore.Application Application
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(0x60020001)]
        public virtual extern VGCore.Application Parent
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020001)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// DispId 0 makes this the default member, so late-bound callers can index the collection
        /// without naming the property. The index base and the range check belong to the
        /// application, and an out-of-range index surfaces as a COMException.
        /// </summary>
        [DispId(0)]
        public virtual extern VGCore.ArrowHead this[[In] int Index]
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        /// <summary>
        /// DispId -4 is DISPID_NEWENUM. The custom marshaler wraps the returned IEnumVARIANT as an
        /// IEnumerator, so each item arrives typed as object and needs a cast to ArrowHead.
        /// </summary>
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4)]
        public virtual extern IEnumerator GetEnumerator();
        [DispId(0x60020004)]
        public virtual extern int Count
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020004)]
            get;
        }
        /// <summary>
        /// Remove, Add and Replace change the collection held by the application. Count and indexes
        /// read before the call may no longer match afterwards.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020005)]
        public virtual extern void Remove([In] int Index);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020006)]
        public virtual extern VGCore.ArrowHead Add([MarshalAs(UnmanagedType.Interface), In] VGCore.ArrowHead ArrowHead);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020007)]
        public virtual extern VGCore.ArrowHead Replace([In] int Index, [MarshalAs(UnmanagedType.Interface), In] VGCore.ArrowHead ArrowHead);
    }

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

    [ComImport, Guid("F315000A-2C6D-4630-B100-8F6EE502AF96"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
    public class BSplineClass : IVGBSpline, BSpline
    {
        [DispId(0x60020000)]
        public virtual extern VGCore.BSplineControlPoints ControlPoints
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(0x60020001)]
        public virtual extern bool Closed
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020001)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020001)]
            [param: In]
            set;
        }
        /// <summary>
        /// Each argument is passed by value. Checking Index against the current control points is
        /// left to the application, and a rejected call raises a COMException.
        /// </summary>
        [DispId(0x60020003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void InsertControlPoint([In] int Index, [In] double x, [In] double y, [In] bool Clamped);
        /// <summary>
        /// Validation of HowMany is likewise left to the application. A zero or negative count is
        /// passed through unchanged.
        /// </summary>
        [DispId(0x60020004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void InsertControlPoints([In] int Index, [In] int HowMany, [In] double x, [In] double y, [In] bool Clamped);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern VGCore.BSpline GetCopy();
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CopyAssign([MarshalAs(UnmanagedType.Interface), In] VGCore.BSpline rhs);
    }

    /// <summary>
    /// Like the other classes here, this holds no coordinates of its own. Each read or write of x,
    /// y or Clamped is a separate call into the application.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("F315000B-2C6D-4630-B100-8F6EE502AF96")]
    public class BSplineControlPointClass : IVGBSplineControlPoint, BSplineControlPoint
    {
        [DispId(0x60020000)]
        public virtual extern double x
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
            [param: In]
            set;
        }
        [DispId(0x60020002)]
        public virtual extern double y
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020002)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020002)]
            [param: In]
            set;
        }
        [DispId(0x60020004)]
        public virtual extern bool Clamped
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020004)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020004)]
            [param: In]
            set;
        }
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020006)]
        public virtual extern void Move([In] double x, [In] double y);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020007)]
        public virtual extern void Delete();
        /// <summary>
        /// The application writes both coordinates through the out pointers. If the call fails, an
        /// exception is thrown and the caller's variables are never reached.
        /// </summary>
        [DispId(0x60020008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetPosition(out double x, out double y);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020009)]
        public virtual extern void SetPosition([In] double x, [In] double y);
        /// <summary>
        /// SetProperties sets position and clamping in one COM round trip instead of three separate
        /// property calls.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000a)]
        public virtual extern void SetProperties([In] double x, [In] double y, [In] bool Clamped);
        [DispId(0x6002000b)]
        public virtual extern int Index
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000b)]
            get;
        }
    }

    /// <summary>
    /// Enumeration goes through GetEnumerator below, so foreach over the control points yields
    /// objects that need a cast to BSplineControlPoint.
    /// </summary>
    [ComImport, Guid("F315000C-2C6D-4630-B100-8F6EE502AF96"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class BSplineControlPointsClass : IVGBSplineControlPoints, BSplineControlPoints, IEnumerable
    {
        [DispId(0x60020000)]
        public virtual extern VGCore.BSplineControlPoint First
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(0x60020001)]
        public virtual extern VGCore.BSplineControlPoint Last
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020001)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        /// <summary>
        /// Default member, as on the arrowhead collection. Index range checks happen in the
        /// application.
        /// </summary>
        [DispId(0)]
        public virtual extern VGCore.BSplineControlPoint this[[In] int Index]
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(0x60020003)]
        public virtual extern int Count
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020003)]
            get;
        }
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4)]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// HowMany is passed unchecked. After a resize, Count, First, Last and any index held from
        /// before may refer to a different set of control points.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020005)]
        public virtual extern void Resize([In] int HowMany);
    }
}
