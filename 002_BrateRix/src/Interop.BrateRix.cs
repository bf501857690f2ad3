/*
 * Declares managed bindings for a native COM type library: interfaces and classes whose members
 * have no managed body and are carried out by the native object that the runtime creates or wraps.
 * List objects in the IBrateRixList family hold string masks. BrateRixClass exposes operations
 * such as Zip and Unzip, which return a bzError code, and events that the runtime wires to the
 * native object's source interface. Each member's DispId ties it to the native dispatch table. No
 * InterfaceType attribute is given, so the interfaces use the default dual layout, where
 * declaration order fixes each member's vtable slot. Both must stay in step with the native
 * library.
 */
namespace BrateRix {
    using System.Runtime.InteropServices;
    
    
    
    /// <summary>
    /// Base list interface holding only the three mutating members. Because it is ComImport, no
    /// managed code runs for it, and every call is forwarded to the native object. The TypeLibType
    /// value 4160 records the FDispatchable and FDual flags from the type library. With no
    /// InterfaceType attribute, the first member here takes the first vtable slot after the
    /// IUnknown and IDispatch methods.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("ED241687-15FA-490D-A84C-7F3371F5C5B0")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4160)]
    public interface IBrateRixList {
        
        /// <summary>
        /// The mask is sent to native code as a BSTR, and a null reference is sent as a null BSTR.
        /// Which patterns are accepted is decided by the native list, not by anything here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        void Add([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sItemMask);
        
        /// <summary>
        /// The index crosses as a 32-bit integer with no managed range check, so an out-of-range
        /// value is judged natively. The signature does not use PreserveSig, so a failing HRESULT
        /// surfaces as a COMException rather than a return value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        void Remove(int lIndex);
        
        /// <summary>
        /// Empties the native list in one call. DispId 5 is repeated on every versioned list
        /// interface below so that late-bound calls reach the same member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        void Clear();
    }
    
    /// <summary>
    /// First versioned list interface. TypeLibType 4176 is 4160 plus the FHidden flag, so
    /// type-library browsers hide it while callers can still cast to it. A derived ComImport
    /// interface does not lay out its base's members in its own vtable. For that reason it restates
    /// Add, Remove and Clear with new after its own properties, and the declaration order here is
    /// the slot order.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4176)]
    [System.Runtime.InteropServices.GuidAttribute("EBBDC3C5-8E63-4D59-9424-E0458C4DBC2E")]
    public interface IBrateRixList__0100 : IBrateRixList {
        
        /// <summary>
        /// Read-only integer at DispId 1, flagged FHidden so browsers omit it. Count at DispId 7 is
        /// a second read-only integer, and whether the two can differ is settled by native code.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        int NumItems {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            get;
        }
        
        /// <summary>
        /// The getter takes lIndex, so C# exposes it as an indexer, which is named Item by default.
        /// Each read copies the returned BSTR into a new managed string. An invalid index fails
        /// natively and arrives as an exception.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        string this[int lIndex] {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Read-write string at DispId 6. The get and put accessors repeat the property's DispId,
        /// as a dispatch property pair must. The setter's In attribute means the value is only
        /// sent, never copied back.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        string Items {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(6)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.InteropServices.DispIdAttribute(6)]
            set;
        }
        
        /// <summary>
        /// It has no setter, so assigning it will not compile. Each access is a call to the native
        /// object; no value is cached on the managed side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        int Count {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(7)]
            get;
        }
        
        /// <summary>
        /// This Add hides IBrateRixList.Add with new so that it occupies its own slot in this
        /// interface's vtable. Its DispId 3 matches the base, so late-bound callers reach the same
        /// dispatch member through either interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        new void Add([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sItemMask);
        
        /// <summary>
        /// Restated after Add to keep slot order. For example, moving it above Add would make a
        /// call to Remove run the native Add.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        new void Remove(int lIndex);
        
        /// <summary>
        /// Last slot of this interface. Adding a member after it only works if the native interface
        /// also has that slot.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        new void Clear();
    }
    
    /// <summary>
    /// This interface has the same member layout as IBrateRixList__0100 under a different
    /// interface GUID. Keep the member order identical to the other versions.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4176)]
    [System.Runtime.InteropServices.GuidAttribute("EC2E6C44-F443-4E98-9AF8-4766AD8FB87C")]
    public interface IBrateRixList__0101 : IBrateRixList {
        
        /// <summary>
        /// The slot order matches IBrateRixList__0100, so code works the same through either cast.
        /// Each cast, however, calls QueryInterface with this interface's own GUID and throws
        /// InvalidCastException if the native object does not answer that GUID.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        int NumItems {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            get;
        }
        
        /// <summary>
        /// The same indexer shape as the other versions, at DispId 2. The returned BSTR is freed by
        /// the runtime after it is copied into a managed string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        string this[int lIndex] {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// The getter and setter both carry DispId 6. The setter takes a BStr In parameter, so
        /// assigning null sends a null BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        string Items {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(6)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.InteropServices.DispIdAttribute(6)]
            set;
        }
        
        /// <summary>
        /// Read through this interface's own vtable, not through IBrateRixList__0100, even on the
        /// same native object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        int Count {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(7)]
            get;
        }
        
        /// <summary>
        /// Restated with new for the same reason as in IBrateRixList__0100, since the base's vtable
        /// slots do not carry over into this interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        new void Add([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sItemMask);
        
        /// <summary>
        /// Remove and Clear keep their DispIds 4 and 5 here so that dispatch calls stay identical
        /// across the versions.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        new void Remove(int lIndex);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        new void Clear();
    }
    
    /// <summary>
    /// This interface has the same layout again under a third GUID. Its GUID differs from the base
    /// IBrateRixList GUID in only one character, so take care not to swap them when editing.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4176)]
    [System.Runtime.InteropServices.GuidAttribute("ED241687-15FA-490D-A84C-6F3371F5C5B0")]
    public interface IBrateRixList__0102 : IBrateRixList {
        
        /// <summary>
        /// If this GUID and IBrateRixList's were exchanged, the runtime would lay these members
        /// over the base's three-slot vtable. NumItems would then take the first slot after
        /// IDispatch, which in the base belongs to Add.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        int NumItems {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            get;
        }
        
        /// <summary>
        /// Indexer at DispId 2, as in the other versioned interfaces.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        string this[int lIndex] {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Read-write BSTR property at DispId 6. Its get and put occupy two consecutive vtable
        /// slots, with the getter first.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        string Items {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(6)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.InteropServices.DispIdAttribute(6)]
            set;
        }
        
        /// <summary>
        /// Read-only count, again read from the native object on every access.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        int Count {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(7)]
            get;
        }
        
        /// <summary>
        /// Add, Remove and Clear close the interface in the same order as its siblings, keeping
        /// slot positions equal across all three versions.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        new void Add([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sItemMask);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        new void Remove(int lIndex);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        new void Clear();
    }
    
    /// <summary>
    /// Main operation interface. Most methods return a bzError as the native retval, which is
    /// separate from the HRESULT: a failing HRESULT becomes an exception, so callers see failure
    /// either as a returned code or as a thrown COMException. The members are declared in vtable
    /// order, which is not DispId order: License (36) comes before Convert (35), and GetZipContents
    /// (42) is last.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("DEE82818-2696-4C5B-9026-7FFDFC599F52")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4160)]
    public interface IBrateRix {
        
        /// <summary>
        /// -552 is the standard OLE DISPID_ABOUTBOX, which hosts use to find an about box by DispId
        /// alone, so it is kept apart from the numbered operations.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        void AboutBox();
        
        /// <summary>
        /// Returns the text directly rather than a bzError, so a failure can come back only as an
        /// exception. bzValueType crosses as its underlying integer, and both arguments are passed
        /// by value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetDescription([System.Runtime.InteropServices.InAttribute()] bzValueType bvtType, [System.Runtime.InteropServices.InAttribute()] int lValue);
        
        /// <summary>
        /// Takes no arguments. Like the other parameterless operations, it can act only on state
        /// already held by the native object, so that state must be set before the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        bzError List();
        
        /// <summary>
        /// Parameterless like List. Its result is a bzError value, while a failing HRESULT throws
        /// instead of returning.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        bzError Zip();
        
        /// <summary>
        /// Same calling pattern as Zip, at DispId 22.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        bzError Unzip();
        
        /// <summary>
        /// bCheckCompressedData is an Optional VARIANT. When a C# caller leaves it out,
        /// Type.Missing is sent, which COM receives as a missing argument, and native code picks
        /// the default. Passing true or false sends a boolean VARIANT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        bzError TestZip([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object bCheckCompressedData);
        
        /// <summary>
        /// Parameterless operation at DispId 24. Like the others, it reports its outcome as a
        /// bzError.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        bzError Delete();
        
        /// <summary>
        /// Parameterless operation at DispId 25, with the same error reporting as Delete.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        bzError Move();
        
        /// <summary>
        /// Parameterless operation at DispId 26. Its returned bzError still has to be checked even
        /// when no exception is thrown.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        bzError RepairZip();
        
        /// <summary>
        /// sComment is a ref BSTR marked In and Out, so the caller's current string is sent and the
        /// native result replaces it on return. The returned bzError reports success separately
        /// from the text.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        bzError GetZipComment([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string sComment);
        
        /// <summary>
        /// Only In, so the comment is sent and never written back. A null reference crosses as a
        /// null BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        bzError SetZipComment([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sComment);
        
        /// <summary>
        /// Unlike the operations, it returns a bool rather than a bzError. The default COM
        /// marshaling of a bool return is VARIANT_BOOL, where native true is -1.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(36)]
        bool License([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sLicenseKey);
        
        /// <summary>
        /// bzConversionType crosses as its integer value. C# lets any int be cast to the enum and
        /// sent, so range checks happen only natively.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        bzError Convert([System.Runtime.InteropServices.InAttribute()] bzConversionType bctConversion);
        
        /// <summary>
        /// vaZipItems is a ref VARIANT. On return the runtime converts it to the matching managed
        /// type, for example a SAFEARRAY to an array or a dispatch pointer to a COM object wrapper,
        /// so callers should type-test the result before casting it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(42)]
        bzError GetZipContents([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object vaZipItems);
    }
    
    /// <summary>
    /// This is the creatable coclass. The ComSourceInterfaces string lists the event interface, and
    /// the double "\0\0" ending is the separator format the runtime expects, so keep it when
    /// editing. Events are raised through _IBrateRixEvents_Event.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("279A748C-291D-4894-ABB2-51FA402F7543")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("BrateRix._IBrateRixEvents\0\0")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class BrateRixClass : IBrateRix, BrateRix, _IBrateRixEvents_Event {
        
        /// <summary>
        /// The class members are declared in a different order from IBrateRix, which is
        /// allowed because the runtime binds them by interface. Their DISPIDs and signatures must
        /// still match the interface exactly.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        public virtual extern void AboutBox();
        
        /// <summary>
        /// Calling List on a BrateRixClass variable is routed through the class's interface map to
        /// IBrateRix.List. This is the same native entry as a call made after casting to IBrateRix.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        public virtual extern bzError List();
        
        /// <summary>
        /// No body. The runtime forwards the call to the native coclass through the interface this
        /// member implements.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        public virtual extern bzError Zip();
        
        /// <summary>
        /// Maps to IBrateRix.Unzip by name and signature. Changing its return type here would break
        /// that mapping at compile time.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        public virtual extern bzError Unzip();
        
        /// <summary>
        /// This must match IBrateRix.TestZip, including the Struct marshaling of the optional
        /// VARIANT argument.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        public virtual extern bzError TestZip([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object bCheckCompressedData);
        
        /// <summary>
        /// Maps to IBrateRix.Delete.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        public virtual extern bzError Delete();
        
        /// <summary>
        /// Maps to IBrateRix.Move, with the same bzError retval.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        public virtual extern bzError Move();
        
        /// <summary>
        /// Maps to IBrateRix.RepairZip at DispId 26.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        public virtual extern bzError RepairZip();
        
        /// <summary>
        /// The ref string must keep both In and Out and BStr marshaling to match the interface.
        /// Otherwise the class member would not implement IBrateRix.GetZipComment with the same
        /// marshaling.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        public virtual extern bzError GetZipComment([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string sComment);
        
        /// <summary>
        /// Sends the comment once as an In BSTR, exactly as the interface declares.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        public virtual extern bzError SetZipComment([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sComment);
        
        /// <summary>
        /// Convert and License appear here in DispId order, 35 then 36, the reverse of IBrateRix.
        /// Binding is unaffected, since each class member implements its interface member by name
        /// and signature.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        public virtual extern bzError Convert([System.Runtime.InteropServices.InAttribute()] bzConversionType bctConversion);
        
        /// <summary>
        /// Returns bool, marshaled as VARIANT_BOOL by default, matching the interface member it
        /// implements.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(36)]
        public virtual extern bool License([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sLicenseKey);

        /// <summary>
        /// The return attribute must stay BStr so that the string is read from the native BSTR the
        /// same way as through IBrateRix.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetDescription([System.Runtime.InteropServices.InAttribute()] bzValueType bvtType, [System.Runtime.InteropServices.InAttribute()] int lValue);
        
        /// <summary>
        /// The ref VARIANT marked In and Out matches IBrateRix.GetZipContents, so values flow both
        /// ways whether the call goes through the class or the interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(42)]
        public virtual extern bzError GetZipContents([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object vaZipItems);
        
        /// <summary>
        /// Each extern event has no managed storage. Adding a handler makes the runtime subscribe
        /// through the event source interface named in ComSourceInterfaces, and removing it
        /// unsubscribes.
        /// </summary>
        public virtual extern event _IBrateRixEvents_ListingFileEventHandler ListingFile;
        public virtual extern event _IBrateRixEvents_ZippingFileEventHandler ZippingFile;
        public virtual extern event _IBrateRixEvents_RepairingFileEventHandler RepairingFile;
        public virtual extern event _IBrateRixEvents_SkippingFileEventHandler SkippingFile;
        public virtual extern event _IBrateRixEvents_ReplacingFileEventHandler ReplacingFile;
        public virtual extern event _IBrateRixEvents_RetrievingBufferEventHandler RetrievingBuffer;
        public virtual extern event _IBrateRixEvents_ReturningBufferEventHandler ReturningBuffer;
        public virtual extern event _IBrateRixEvents_UnzippingFileEventHandler UnzippingFile;
        public virtual extern event _IBrateRixEvents_TestingFileEventHandler TestingFile;
        public virtual extern event _IBrateRixEvents_DeletingFileEventHandler DeletingFile;
        /// <summary>
        /// Subscribed the same way as every other event here. Each event is independent, so
        /// handling one does not require subscribing to any other.
        /// </summary>
        public virtual extern event _IBrateRixEvents_FileProgressEventHandler FileProgress;
        public virtual extern event _IBrateRixEvents_ReadingContentsTableEventHandler ReadingContentsTable;
        public virtual extern event _IBrateRixEvents_WritingContentsTableEventHandler WritingContentsTable;
        public virtual extern event _IBrateRixEvents_IncorrectPasswordEventHandler IncorrectPassword;
        public virtual extern event _IBrateRixEvents_ProvideDiskEventHandler ProvideDisk;
        public virtual extern event _IBrateRixEvents_OperationCompletedEventHandler OperationCompleted;
        public virtual extern event _IBrateRixEvents_WarningEventHandler Warning;
        /// <summary>
        /// Last event in the class. Its handler type must match the native source interface method,
        /// or subscribing or raising it fails.
        /// </summary>
        public virtual extern event _IBrateRixEvents_RetrievingMemoryFileEventHandler RetrievingMemoryFile;
    }
    
    /// <summary>
    /// Native list coclass that exposes only the three IBrateRixList members directly. Reading
    /// NumItems, the indexer, Items or Count requires casting the object to one of the versioned
    /// interfaces, which calls QueryInterface on the native object.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("A1659D1B-97F0-48F2-BB2A-0638217939AF")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class BrateRixListClass : IBrateRixList, BrateRixList {
        
        /// <summary>
        /// Sends the mask as a BSTR, the same as IBrateRixList.Add at DispId 3.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual extern void Add([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sItemMask);
        
        /// <summary>
        /// The index is not checked in managed code. The native list decides what an invalid index
        /// does.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        public virtual extern void Remove(int lIndex);
        
        /// <summary>
        /// Clears the native list at DispId 5.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        public virtual extern void Clear();
    }
    
    /// <summary>
    /// Enumerable native collection. Deriving from IEnumerable lets C# foreach use the
    /// GetEnumerator below. The new keyword hides IEnumerable.GetEnumerator, so this declaration,
    /// with its DispId and marshaler, is the one the runtime calls.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("54D772AA-93B6-42E4-8666-F4603B420483")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4160)]
    public interface IBrateRixItems : System.Collections.IEnumerable {
        
        /// <summary>
        /// DispId -4 is the standard DISPID_NEWENUM. The native object returns an IEnumVARIANT,
        /// which the custom marshaler wraps as an IEnumerator so that each MoveNext fetches the
        /// next VARIANT. FRestricted and FHidden keep it out of browser views while leaving it
        /// callable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cus" +
            "tomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3" +
            "a")]
        new System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// Creatable class whose only member is the enumerator. It lists IEnumerable as well as
    /// IBrateRixItems so that foreach over a BrateRixItemsClass variable binds without a cast.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("1315F002-5F71-44A1-9D8D-D48480AB59E0")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class BrateRixItemsClass : System.Collections.IEnumerable, IBrateRixItems, BrateRixItems {
        
        /// <summary>
        /// This must keep DISPID -4 and the same custom marshaler as
        /// IBrateRixItems.GetEnumerator, or late-bound callers and foreach will not find the
        /// enumerator.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cus" +
            "tomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3" +
            "a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// Filter settings as paired get and put properties, each accessor repeating its property's
    /// DispId. It carries the same hidden, dual type flags as the versioned list interfaces. Each
    /// read and write is a call to the native object.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("F0537ADA-DFAC-4392-8710-6648A914943B")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4176)]
    public interface IBrateRixFilters__0100 : IBrateRixFilters {
        
        /// <summary>
        /// The three Exclude flags are plain booleans sent one at a time. No managed code combines
        /// them or checks them against each other.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        bool ExcludeExisting {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        bool ExcludeNotExisting {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        bool ExcludeOlderDate {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(3)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.InteropServices.DispIdAttribute(3)]
            set;
        }
        
        /// <summary>
        /// bzFileAttributes crosses as its underlying integer. No managed check relates this value
        /// to ExcludedAttributes.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        bzFileAttributes RequiredAttributes {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(4)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.InteropServices.DispIdAttribute(4)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        bzFileAttributes ExcludedAttributes {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(5)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.InteropServices.DispIdAttribute(5)]
            set;
        }
        
        /// <summary>
        /// System.DateTime is marshaled as an OLE Automation DATE, a double counting days with the
        /// time of day as the fraction. Precision finer than that representation holds can be lost
        /// on the way across.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        System.DateTime MinDate {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(6)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.InteropServices.DispIdAttribute(6)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        System.DateTime MaxDate {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(7)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.InteropServices.DispIdAttribute(7)]
            set;
        }
        
        /// <summary>
        /// Signed 32-bit value. MinSizeHigh and MaxSizeHigh are separate properties with their own
        /// DispIds, and no managed code joins a pair into one value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        int MinSize {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(8)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.InteropServices.DispIdAttribute(8)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        int MaxSize {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(9)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.InteropServices.DispIdAttribute(9)]
            set;
        }
        
        /// <summary>
        /// Read and written independently of MinSize. Setting one of the pair leaves the other's
        /// native value unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        int MinSizeHigh {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.InteropServices.DispIdAttribute(10)]
            set;
        }
        
        /// <summary>
        /// Last property at DispId 11. Like the others, it is declared in the order that fixes its
        /// vtable slot in this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        int MaxSizeHigh {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(11)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.InteropServices.DispIdAttribute(11)]
            set;
        }
    }
}
