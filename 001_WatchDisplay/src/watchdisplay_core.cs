/*
 * Declares managed bindings for a COM control that exposes a set of named properties: an
 * enumeration for its type, a class that stands for the COM-created object, the dual interface
 * _Watch through which the properties are read and written, and a helper class that implements the
 * event interface. No member has a managed body, so each getter and setter forwards to the COM
 * object, either through _Watch's vtable slots or late-bound through IDispatch by DispId. Each
 * property is a get_/set_ pair sharing one DispId, and the DispIds on WatchClass match those on
 * _Watch one for one, so both paths reach the same property.
 */
namespace WatchDisplay {
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// FHidden keeps this type out of type library browsers, and ClassInterfaceType.None means COM
    /// callers see only the interfaces it implements, here __Watch, rather than a generated class
    /// interface.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class __Watch_SinkHelper : __Watch {
        
        /// <summary>
        /// Public so code outside the class can read and store it; the constructor sets it to zero,
        /// and it keeps that value until something else assigns it.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Internal, so only code in this assembly can create a sink helper; the explicit zero
        /// matches the field's default value.
        /// </summary>
        internal __Watch_SinkHelper() {
            this.m_dwCookie = 0;
        }
    }
    
    /// <summary>
    /// The Guid gives the enumeration a fixed identity in the type library, so COM code and managed
    /// code agree on which type crosses between them.
    /// </summary>
    [System.Runtime.InteropServices.Guid("C2F2CE08-E733-4D16-BB58-A3128C44FC82")]
    public enum Type_Num {
        
        /// <summary>
        /// Values are explicit because they travel over COM as plain integers: Cricle is sent as 0
        /// and Square as 1, and changing either number would make the two sides read a different
        /// member.
        /// </summary>
        Cricle = 0,
        
        Square = 1,
    }
    
    /// <summary>
    /// ComImport means creating a WatchClass asks COM for the object registered under this Guid
    /// instead of running managed construction code, and the runtime routes each extern
    /// InternalCall method to that object. ComSourceInterfaces names __Watch as the interface the
    /// object raises events on; the string is a list in which each name ends with a null character
    /// and an extra null ends the list. FControl marks the class as a control in the type library.
    /// </summary>
    [System.Runtime.InteropServices.Guid("1BE89423-3B17-42E2-8890-DE3F0190B7B3")]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
    [System.Runtime.InteropServices.ComSourceInterfaces("WatchDisplay.__Watch\0\0")]
    [System.Runtime.InteropServices.ComImport()]
    public class WatchClass : _Watch, Watch, __Watch_Event {
        
        /// <summary>
        /// The bool crosses COM as a VARIANT_BOOL under default interop marshaling, not as a
        /// one-byte flag.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027083)]
        public virtual extern bool get_PrpEnabled();
        
        /// <summary>
        /// The setter takes the value by ref with In and Out, so the caller must pass an assigned
        /// variable rather than a literal, and after the call that variable holds whatever the COM
        /// object left in it. Its DispId equals the getter's; IDispatch tells them apart by whether
        /// the call is a property get or a property put.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027083)]
        public virtual extern void set_PrpEnabled([In] [System.Runtime.InteropServices.Out] ref bool p0);
        
        /// <summary>
        /// The name comes back as a BSTR, which the marshaler turns into a managed string before
        /// returning.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027082)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string get_PrpName();
        
        /// <summary>
        /// Because p0 is marshaled both ways as a BStr, the string is converted to a BSTR for the
        /// call and a managed string is built again from the BSTR on return, so the caller's
        /// variable can refer to a different string object afterwards even when the text is
        /// unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027082)]
        public virtual extern void set_PrpName([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// The enum crosses COM as its underlying integer, so if the object returns a number other
        /// than 0 or 1, it still arrives as a Type_Num holding that number, and a switch over the
        /// two named members would fall to its default case.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027081)]
        public virtual extern WatchDisplay.Type_Num get_PrpType();
        
        /// <summary>
        /// Nothing here checks the value against the declared members, so a cast integer such as
        /// (Type_Num)5 is passed through unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027081)]
        public virtual extern void set_PrpType([In] [System.Runtime.InteropServices.Out] ref WatchDisplay.Type_Num p0);
        
        /// <summary>
        /// The six int properties PrpStart, PrpStop, PrpBigNum, PrpSmallNum, PrpMin and PrpMax are
        /// 32-bit values, each read or written by its own COM call; no managed code relates them,
        /// so any constraint between them, such as PrpMin not exceeding PrpMax, rests only on the
        /// COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027080)]
        public virtual extern int get_PrpStart();
        
        /// <summary>
        /// Like every setter here it returns void and has no PreserveSig, so a failure HRESULT from
        /// the COM object surfaces as an exception from this call rather than as a return code.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027080)]
        public virtual extern void set_PrpStart([In] [System.Runtime.InteropServices.Out] ref int p0);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027079)]
        public virtual extern int get_PrpStop();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027079)]
        public virtual extern void set_PrpStop([In] [System.Runtime.InteropServices.Out] ref int p0);
        
        /// <summary>
        /// DispIds run consecutively, one per property, from PrpEnabled down to PrpValue; a new
        /// property needs its own unused DispId on both WatchClass and _Watch, or late-bound calls
        /// would reach the wrong member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027078)]
        public virtual extern int get_PrpBigNum();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027078)]
        public virtual extern void set_PrpBigNum([In] [System.Runtime.InteropServices.Out] ref int p0);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027077)]
        public virtual extern int get_PrpSmallNum();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027077)]
        public virtual extern void set_PrpSmallNum([In] [System.Runtime.InteropServices.Out] ref int p0);
        
        /// <summary>
        /// Reading PrpMin and then PrpMax takes two separate calls, so another caller could change
        /// the object between them; the pair is not read as one snapshot.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027076)]
        public virtual extern int get_PrpMin();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027076)]
        public virtual extern void set_PrpMin([In] [System.Runtime.InteropServices.Out] ref int p0);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027075)]
        public virtual extern int get_PrpMax();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027075)]
        public virtual extern void set_PrpMax([In] [System.Runtime.InteropServices.Out] ref int p0);
        
        /// <summary>
        /// PrpFlag, PrpUnit and PrpValue are BStr strings, marshaled the same way as PrpName.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027074)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string get_PrpFlag();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027074)]
        public virtual extern void set_PrpFlag([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027073)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string get_PrpUnit();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027073)]
        public virtual extern void set_PrpUnit([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// PrpValue is exchanged as text, not as a number; nothing in these bindings parses or
        /// formats it, so callers convert between the string and any numeric value themselves.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027072)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string get_PrpValue();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027072)]
        public virtual extern void set_PrpValue([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
    }
    
    /// <summary>
    /// FDual with FDispatchable makes this interface callable both through its vtable and by DispId
    /// through IDispatch; FNonExtensible says the object adds no members at run time beyond those
    /// listed, and FHidden keeps it out of browsers. With no InterfaceType attribute the interface
    /// is treated as dual, and declaration order sets the vtable slots that follow IDispatch's, so
    /// reordering, inserting or removing members would send early-bound calls to the wrong method.
    /// </summary>
    [System.Runtime.InteropServices.Guid("FFBBDBE6-BE7E-4C21-9301-5386709B3976")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.ComImport()]
    public interface _Watch {
        
        /// <summary>
        /// First slot after the IDispatch methods; its DispId matches WatchClass.get_PrpEnabled,
        /// which keeps calls made through the class and through this interface on the same
        /// property.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027083)]
        bool get_PrpEnabled();
        
        /// <summary>
        /// Getter and setter alternate, so each property fills two adjacent vtable slots with the
        /// getter first, and the order of properties matches WatchClass.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027083)]
        void set_PrpEnabled([In] [System.Runtime.InteropServices.Out] ref bool p0);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027082)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_PrpName();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027082)]
        void set_PrpName([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// Type_Num here is the same enumeration WatchClass uses, so values read through either
        /// path compare equal.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027081)]
        WatchDisplay.Type_Num get_PrpType();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027081)]
        void set_PrpType([In] [System.Runtime.InteropServices.Out] ref WatchDisplay.Type_Num p0);
        
        /// <summary>
        /// Start and stop are separate slots with no shared call, so setting both takes two round
        /// trips to the COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027080)]
        int get_PrpStart();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027080)]
        void set_PrpStart([In] [System.Runtime.InteropServices.Out] ref int p0);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027079)]
        int get_PrpStop();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027079)]
        void set_PrpStop([In] [System.Runtime.InteropServices.Out] ref int p0);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027078)]
        int get_PrpBigNum();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027078)]
        void set_PrpBigNum([In] [System.Runtime.InteropServices.Out] ref int p0);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027077)]
        int get_PrpSmallNum();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027077)]
        void set_PrpSmallNum([In] [System.Runtime.InteropServices.Out] ref int p0);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027076)]
        int get_PrpMin();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027076)]
        void set_PrpMin([In] [System.Runtime.InteropServices.Out] ref int p0);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027075)]
        int get_PrpMax();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027075)]
        void set_PrpMax([In] [System.Runtime.InteropServices.Out] ref int p0);
        
        /// <summary>
        /// The string members keep the same BStr marshaling as on WatchClass; a mismatch between
        /// the two declarations would change how the text crosses COM depending on which path a
        /// caller uses.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027074)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_PrpFlag();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027074)]
        void set_PrpFlag([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027073)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_PrpUnit();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027073)]
        void set_PrpUnit([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027072)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_PrpValue();
        
        /// <summary>
        /// Last slot of the interface; a new property belongs after this line, with its getter
        /// before its setter, so the existing slot numbers stay as they are.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1745027072)]
        void set_PrpValue([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
    }
}
