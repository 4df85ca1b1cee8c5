/*
 * Exposes a shape's collection of effects to managed code. Effects and EffectsClass share one
 * GUID, and every member of the class is extern with InternalCall, so counts, items and
 * sub-collections all come from the application at call time. Callers can walk the effects three
 * ways: get_Count with get_Item, foreach through the IEnumerable declaration and GetEnumerator, or
 * the category getters, which narrow to one kind of effect and return either a further Effects
 * collection or a single Effect. Parent leads back to the Shape the collection belongs to.
 */
namespace QuasaVia {
    using System.Collections;

    /// <summary>
    /// Backed by EffectsClass, which adds IEnumerable on top of VGCore.IVGEffects.
    /// </summary>
    [System.Runtime.InteropServices.CoClassAttribute(typeof(EffectsClass))]
    [System.Runtime.InteropServices.GuidAttribute("F3150038-2C6D-4630-B100-8F6EE502AF96")]
    public interface Effects : VGCore.IVGEffects {
    }

    /// <summary>
    /// IEnumerable is declared on this class, which is what allows foreach over an EffectsClass;
    /// the enumerator itself comes from the application through GetEnumerator. The GUID repeats the
    /// one on the Effects interface and must change with it.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.GuidAttribute("F3150038-2C6D-4630-B100-8F6EE502AF96")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class EffectsClass : VGCore.IVGEffects, Effects, IEnumerable {
        /// <summary>
        /// Takes the first id of the series, 1610743808, as the effect classes in this project do;
        /// the result is an interface pointer into the application.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.Application get_Application();
        
        /// <summary>
        /// Unlike the effect classes, whose Parent is an Effect or EffectDistortion, the
        /// collection's Parent is typed Shape to match VGCore.IVGEffects; changing that type breaks
        /// the interface implementation.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.Shape get_Parent();
        
        /// <summary>
        /// DispId 0 is the Automation default member, so a late-bound caller can index the
        /// collection directly and reach get_Item without naming it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.Effect get_Item([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        /// DispId -4 is the standard Automation id for a collection's enumerator. The custom
        /// marshaler turns the IEnumVARIANT the application hands back into a managed IEnumerator.
        /// That is what lets foreach walk an EffectsClass instance through its IEnumerable
        /// declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Holds no cached size: each call asks the application again, so a count read before an
        /// effect is added or removed can be stale when get_Item is later called with it, and no
        /// index bound is checked on this side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int get_Count();
        
        /// <summary>
        /// Each category getter returns another VGCore.Effects collection rather than a single
        /// effect, so its items are read through that collection's own members.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.Effects get_BlendEffects();
        
        /// <summary>
        /// Returns a collection in the same way as get_BlendEffects; its size and items are read
        /// through that returned object, not through this collection's get_Count or get_Item.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.Effects get_CustomEffects();
        
        /// <summary>
        /// The category getters take consecutive ids, one above the previous, in a block running
        /// from 1610743813 to 1610743817.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.Effects get_DistortionEffects();
        
        /// <summary>
        /// Marshaled as an interface pointer, as every getter in this class is except get_Count and
        /// GetEnumerator.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.Effects get_EnvelopeEffects();
        
        /// <summary>
        /// Last of the collection-returning getters; from the next id on, each getter yields one
        /// Effect.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.Effects get_PerspectiveEffects();
        
        /// <summary>
        /// These getters return a single Effect each rather than a collection, unlike the category
        /// getters above.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.Effect get_ContourEffect();
        
        /// <summary>
        /// Nothing on the managed side checks whether the shape carries a control path effect; what
        /// comes back for a shape without one is decided by the application.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.Effect get_ControlPathEffect();
        
        /// <summary>
        /// Drop shadow is a single Effect like the others in this block; settings specific to it
        /// are read through the returned object, not through this collection.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.Effect get_DropShadowEffect();
        
        /// <summary>
        /// Ids in the single-effect block run one apart, 1610743818 to 1610743824, since none of
        /// these getters has a setter sharing its id.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.Effect get_ExtrudeEffect();
        
        /// <summary>
        /// Typed as the general VGCore.Effect, not a lens-specific type, so members peculiar to a
        /// lens are not visible on this signature.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.Effect get_LensEffect();
        
        /// <summary>
        /// EffectTextOnPathClass types its Parent as Effect, the same general type this getter
        /// returns.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743823)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.Effect get_TextOnPathEffect();
        
        /// <summary>
        /// InnerShadowEffect takes the highest id in the class, 1610743824; this id and all the
        /// ones above must keep matching the application's type library.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743824)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern VGCore.Effect get_InnerShadowEffect();
    }
}
