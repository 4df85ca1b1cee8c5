/*
 * Gives .NET code access to an OLE object held by the COM host. Extern stubs, forwarded by
 * dispatch ID, read its identity (class ID, program ID, names and server), its state flags and its
 * link details. The same stubs drive it through Edit, Open, Activate, Deactivate, DoVerb and
 * UpdateLink. No state is kept on the managed side, so each property read queries the COM object
 * again. As with the other wrappers here, `new OLE()` resolves through the CoClass attribute to
 * OLEClass.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace QuasaVia {
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[Guid("f3150059-2c6d-4630-b100-8f6ee502af96")]
	[CoClass(typeof(OLEClass))]
  public interface OLE : VGCore.IVGOLE {}

	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
  [Guid("f3150059-2c6d-4630-b100-8f6ee502af96")]
	[ComImport]
	public class OLEClass : VGCore.IVGOLE, OLE
  {
    /// <summary>
    /// Strings cross as BSTRs, and the marshaler copies each one into a .NET string for the caller.
    /// The same applies to every getter below marked BStr.
    /// </summary>
    public virtual extern string ClassID
    {
      [DispId(1610743808)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.BStr)]
      get;
    }
    
    public virtual extern string ProgID
    {
      [DispId(1610743809)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.BStr)]
      get;
    }
    
    public virtual extern VGCore.cdrOLEType Type
    {
      [DispId(1610743810)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
    }
    
    public virtual extern string FullName
    {
      [DispId(1610743811)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.BStr)]
      get;
    }
    
    public virtual extern string ShortName
    {
      [DispId(1610743812)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.BStr)]
      get;
    }
    
    public virtual extern string ServerName
    {
      [DispId(1610743813)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.BStr)]
      get;
    }
    
    /// <summary>
    /// Modified, IsInPlaceActive, IsOpen and IsServerRunning are fetched on each read, so two reads
    /// can differ if the object changes in between.
    /// </summary>
    public virtual extern bool Modified
    {
      [DispId(1610743814)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
    }
    
    public virtual extern bool IsInPlaceActive
    {
      [DispId(1610743815)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
    }
    
    public virtual extern bool IsOpen
    {
      [DispId(1610743816)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
    }
    
    public virtual extern bool IsServerRunning
    {
      [DispId(1610743817)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
    }
    
    /// <summary>
    /// The handle comes back as a plain 32-bit int, not an IntPtr, so code that needs an IntPtr has
    /// to convert it.
    /// </summary>
    public virtual extern int InPlaceWindowHandle
    {
      [DispId(1610743818)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
    }
    
    [DispId(1610743819)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Edit();
    
    [DispId(1610743820)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Open();
    
    [DispId(1610743821)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Activate();
    
    [DispId(1610743822)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Deactivate();
    
    /// <summary>
    /// VerbID is passed through unchanged as an int, and this wrapper attaches no meaning to any
    /// value.
    /// </summary>
    [DispId(1610743823)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void DoVerb([In] int VerbID);
    
    /// <summary>
    /// The link state and LinkPath are read-only here, and UpdateLink is the only member in this
    /// class that acts on the link.
    /// </summary>
    public virtual extern bool IsLinkUpToDate
    {
      [DispId(1610743824)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
    }
    
    public virtual extern string LinkPath
    {
      [DispId(1610743825)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.BStr)]
      get;
    }
    
    [DispId(1610743826)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void UpdateLink();
  }
}
