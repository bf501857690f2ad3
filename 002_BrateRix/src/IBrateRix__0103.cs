/*
 * Declares the interop interface through which managed code drives an unmanaged archive component.
 * Every member is an InternalCall stub with no managed body, so each call goes through the runtime
 * callable wrapper. Early-bound callers reach the native method at the matching vtable slot, and
 * late-bound callers reach it by DispId. Most operation methods take no arguments, so a caller
 * sets properties and fills the owned collections on an instance, then invokes the method on that
 * same object. No member carries PreserveSig, so a failing HRESULT surfaces as an exception and
 * the bzError value is only the method's retval; callers must handle both.
 */
namespace BrateRix {
    /// <summary>
    /// Interop view of the component's dual interface. TypeLibType 4176 is 0x1050: dispatchable
    /// (0x1000), dual (0x40) and hidden (0x10). Calls through this type go by vtable slot, not by
    /// name, so members must stay in the component's slot order. Adding, removing or reordering any
    /// member, or either accessor of a property, shifts every later slot and makes calls land on
    /// the wrong native method.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.Guid("DEE5E278-8237-45AE-B8AA-FCB562FFE43F")]
    [System.Runtime.InteropServices.TypeLibType(4176)]
    public interface IBrateRix__0103 : IBrateRix {
        /// <summary>
        /// DispId -552 is the standard DISPID_ABOUTBOX value that OLE containers invoke to show a
        /// control's About box. The seven IUnknown and IDispatch methods come first, so counting
        /// from 0 this is slot 7. Under CLR COM interop the base interface named in the declaration
        /// adds no slots to this layout; slots come only from the members listed here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(-552)]
        void AboutBox();
        /// <summary>
        /// Slot 8. DispIds do not follow slot order: this one is 21, while the next property is 2.
        /// Early-bound and late-bound callers therefore reach the same method by different numbers,
        /// and neither number can be renumbered to match the other.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(21)]
        bzError Zip();
        /// <summary>
        /// A property takes two vtable slots, getter then setter, in declaration order. Both
        /// accessors carry the same DispId so late-bound callers see one property.
        /// </summary>
        [System.Runtime.InteropServices.DispId(2)]
        string ZipFileName {
            // BStr marshalling: a null managed string goes across as a null BSTR, and a returned
            // BSTR is copied into a new managed string and freed.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(2)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // The setter is slot 10, right after the getter at 9. [In] marks the BSTR as input
            // only, so nothing the component does to that buffer is copied back to the caller's
            // string.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(2)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        /// <summary>
        /// Getter and setter take slots 11 and 12.
        /// </summary>
        [System.Runtime.InteropServices.DispId(3)]
        string SourceFolder {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(3)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(3)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        /// <summary>
        /// Slot 13. The two properties before it take four slots. Dropping either accessor of
        /// ZipFileName or SourceFolder would move this call onto a property accessor of the
        /// component.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(22)]
        bzError Unzip();
        /// <summary>
        /// Slots 14 and 15.
        /// </summary>
        [System.Runtime.InteropServices.DispId(4)]
        string DestinationFolder {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(4)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(4)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        /// <summary>
        /// Getter only: the list object is owned by the component. Callers fill it through its own
        /// members; they cannot replace it. The Interface marshalling returns a runtime callable
        /// wrapper around the live list, so changes made through it are seen by the next operation.
        /// </summary>
        [System.Runtime.InteropServices.DispId(6)]
        BrateRixList FilesToProcess {
            // With only a getter, this property takes a single slot, 16, so FilesToExclude's
            // getter is slot 17. If the component returns a null interface pointer, the getter
            // returns null rather than a wrapper.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(6)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        /// <summary>
        /// Same ownership rule as FilesToProcess: the exclusion list lives in the component and can
        /// only be changed in place.
        /// </summary>
        [System.Runtime.InteropServices.DispId(7)]
        BrateRixList FilesToExclude {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(7)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        /// <summary>
        /// Slot 18, directly after the two single-slot list getters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(20)]
        bzError List();
        /// <summary>
        /// Declared as short, so it marshals as a 16-bit VT_I2. Values outside -32768..32767 cannot
        /// be passed, and changing the type to int would break the slot's signature.
        /// </summary>
        [System.Runtime.InteropServices.DispId(9)]
        short CompressionLevel {
            // No MarshalAs is needed, because a short crosses as a 16-bit integer unchanged. The
            // getter and setter are slots 19 and 20.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(9)]
            get;
            // Nothing on the managed side checks the value. Any short, from -32768 to 32767,
            // reaches the component as given.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(9)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        /// <summary>
        /// Slot 21. UnmanagedType.Struct on an object parameter makes it a VARIANT. If a C# caller
        /// omits the argument, the compiler passes Type.Missing, which crosses as the COM marker
        /// for a parameter that was not supplied. A bool argument crosses as a VARIANT holding a
        /// VARIANT_BOOL.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(23)]
        bzError TestZip([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object bCheckCompressedData);
        /// <summary>
        /// Delete, Move and RepairZip take no arguments and sit in slots 22, 23 and 24. Like the
        /// other operations, each returns bzError as its retval, and a failed HRESULT throws
        /// instead.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(24)]
        bzError Delete();
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(25)]
        bzError Move();
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(26)]
        bzError RepairZip();
        /// <summary>
        /// Slot 25. The caller must pass an assigned variable. Its value goes in as a BSTR, and
        /// whatever BSTR the component leaves in the parameter comes back as a new managed string
        /// assigned to that variable, or null if the component leaves a null BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(27)]
        bzError GetZipComment([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string sComment);
        /// <summary>
        /// Slot 26. The argument is input only and is not written back. A null string crosses as a
        /// null BSTR, which COM convention treats the same as an empty string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(28)]
        bzError SetZipComment([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string sComment);
        /// <summary>
        /// The four Sfx string properties from here on occupy slots 27 through 34, two per
        /// property, in the order declared.
        /// </summary>
        [System.Runtime.InteropServices.DispId(30)]
        string SfxDefaultDestinationFolder {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(30)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(30)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        /// <summary>
        /// Slots 29 and 30.
        /// </summary>
        [System.Runtime.InteropServices.DispId(31)]
        string SfxFileName {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(31)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(31)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        /// <summary>
        /// Slots 31 and 32.
        /// </summary>
        [System.Runtime.InteropServices.DispId(32)]
        string SfxRunAfter {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(32)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(32)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        /// <summary>
        /// Slots 33 and 34.
        /// </summary>
        [System.Runtime.InteropServices.DispId(33)]
        string SfxReadmeFile {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(33)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(33)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        /// <summary>
        /// C# exposes this as an indexer, and IndexerName keeps the name SfxMessages for other .NET
        /// languages and reflection. The getter and setter share DispId 34, the same slot pattern
        /// as an ordinary property. Each bzSfxMessage value selects one message text.
        /// </summary>
        [System.Runtime.CompilerServices.IndexerName("SfxMessages")]
        [System.Runtime.InteropServices.DispId(34)]
        string this[bzSfxMessage bsmIndex] {
            // The index crosses as an extra in-parameter ahead of the value. The getter's native
            // shape is (index, out BSTR) and the setter's is (index, BSTR), in slots 35 and 36.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(34)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // A C# enum accepts any value of its underlying type, so an index the component does
            // not define is not caught here; for example, (bzSfxMessage)999 compiles and crosses
            // as 999.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(34)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        /// <summary>
        /// The conversion kind is passed by value as the enum's underlying integer, so enum values
        /// must match the component's type library numbering.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(35)]
        bzError Convert([System.Runtime.InteropServices.In] bzConversionType bctConversion);
        /// <summary>
        /// On a COM interface method a bool crosses as a 16-bit VARIANT_BOOL, where true is -1 and
        /// false is 0. The runtime converts in both directions, so a nonzero native value reads as
        /// true. These are slots 38 and 39, after Convert at 37.
        /// </summary>
        [System.Runtime.InteropServices.DispId(14)]
        bool RecurseSubfolders {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(14)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(14)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        /// <summary>
        /// Returns a plain bool, unlike the operation methods that return bzError. The key crosses
        /// as a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(36)]
        bool License([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string sLicenseKey);
        /// <summary>
        /// Slots 41 and 42, after License at 40. The numeric value crosses unchanged in both
        /// directions, so a value the component returns that has no named enum member still arrives
        /// as that number.
        /// </summary>
        [System.Runtime.InteropServices.DispId(16)]
        bzTimestamps Timestamps {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(16)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(16)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        /// <summary>
        /// Slots 43 and 44. RestoreSecurityDescriptors further down is a separate property with its
        /// own slots and DispId, and this interface does not link the two.
        /// </summary>
        [System.Runtime.InteropServices.DispId(17)]
        bool StoreSecurityDescriptors {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(17)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(17)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        /// <summary>
        /// Settable as well as readable, so a caller can set it while an operation is under way.
        /// Whether that is honoured depends on the component.
        /// </summary>
        [System.Runtime.InteropServices.DispId(19)]
        bool Abort {
            // Slots 45 and 46.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(19)]
            get;
            // A call from another thread goes through the same wrapper. Whether it reaches the
            // object while an operation is still running depends on the component's COM threading
            // model.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(19)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        /// <summary>
        /// Slots 47 and 48.
        /// </summary>
        [System.Runtime.InteropServices.DispId(5)]
        string TempFolder {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(5)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(5)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        /// <summary>
        /// Enum-typed properties marshal as their integer values, so these enums must keep the
        /// component's numbering.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10)]
        bzEncryptionMethod EncryptionMethod {
            // Slots 49 and 50.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(10)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(10)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        /// <summary>
        /// The password crosses as a BSTR, like the other string properties.
        /// </summary>
        [System.Runtime.InteropServices.DispId(12)]
        string Password {
            // Slots 51 and 52. The getter copies the BSTR the component hands back into a new
            // managed string on each call.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(12)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(12)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        /// <summary>
        /// Slots 53 and 54. This enum property is separate from the short CompressionLevel, and
        /// nothing here keeps the two consistent.
        /// </summary>
        [System.Runtime.InteropServices.DispId(8)]
        bzCompressionMethod CompressionMethod {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(8)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(8)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        /// <summary>
        /// Read-only: the operation state is set by the component, not by callers.
        /// </summary>
        [System.Runtime.InteropServices.DispId(18)]
        bzOperation CurrentOperation {
            // A single slot, 55, because there is no setter.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(18)]
            get;
        }
        /// <summary>
        /// Slot 56. Both inputs pass by value: the enum as its integer and lValue as a 32-bit int.
        /// The text comes back as the retval BSTR, so a null BSTR yields null rather than an empty
        /// string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(29)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetDescription([System.Runtime.InteropServices.In] bzValueType bvtType, [System.Runtime.InteropServices.In] int lValue);
        /// <summary>
        /// Getter only, returned as a wrapper around the component's own filter collection. Edits
        /// through the wrapper affect later operations on this instance.
        /// </summary>
        [System.Runtime.InteropServices.DispId(13)]
        BrateRixFilters Filters {
            // Slot 57, a single getter. If the component returns a null interface pointer, the
            // getter returns null.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(13)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        /// <summary>
        /// An int crosses as a 32-bit signed value, so the range is -2147483648 to 2147483647. The
        /// getter and setter are slots 58 and 59.
        /// </summary>
        [System.Runtime.InteropServices.DispId(11)]
        int EncryptionStrength {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(11)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(11)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        /// <summary>
        /// Slots 60 and 61, marshalled as VARIANT_BOOL like the other bool properties.
        /// </summary>
        [System.Runtime.InteropServices.DispId(15)]
        bool PreservePaths {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(15)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(15)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        /// <summary>
        /// Slots 62 and 63.
        /// </summary>
        [System.Runtime.InteropServices.DispId(37)]
        bool SfxRequireAdmin {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(37)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(37)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        /// <summary>
        /// Slots 64 and 65.
        /// </summary>
        [System.Runtime.InteropServices.DispId(38)]
        string OutputFileName {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(38)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(38)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        /// <summary>
        /// SplitSize and SplitSizeHigh are separate 32-bit properties with separate slots. Setting
        /// one does not change the other through this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId(39)]
        int SplitSize {
            // Slots 66 and 67. Each accessor handles a signed 32-bit value only; combining it with
            // SplitSizeHigh is left to the caller and the component.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(39)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(39)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        /// <summary>
        /// Slots 68 and 69.
        /// </summary>
        [System.Runtime.InteropServices.DispId(40)]
        int SplitSizeHigh {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(40)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(40)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        /// <summary>
        /// Slots 70 and 71.
        /// </summary>
        [System.Runtime.InteropServices.DispId(41)]
        bool SfxUpdateStub {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(41)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(41)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        /// <summary>
        /// Slot 72. The parameter is an in/out VARIANT, so the value comes back with a managed type
        /// that follows the VARIANT type the component writes; a SAFEARRAY, for instance, arrives
        /// as a managed array. Callers must cast the result and handle null when the VARIANT is
        /// empty.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(42)]
        bzError GetZipContents([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object vaZipItems);
        /// <summary>
        /// Slots 73 and 74. The enum crosses as its integer value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(43)]
        bzUnicodeMode UnicodeMode {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(43)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(43)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        /// <summary>
        /// Slots 75 and 76.
        /// </summary>
        [System.Runtime.InteropServices.DispId(44)]
        bool RestoreSecurityDescriptors {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(44)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(44)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        /// <summary>
        /// Slots 77 and 78.
        /// </summary>
        [System.Runtime.InteropServices.DispId(45)]
        bool BackgroundProcessing {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(45)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(45)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        /// <summary>
        /// Slots 79 and 80.
        /// </summary>
        [System.Runtime.InteropServices.DispId(46)]
        bzSfxGui SfxGui {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(46)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(46)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        /// <summary>
        /// Crosses as a BSTR, like Password.
        /// </summary>
        [System.Runtime.InteropServices.DispId(47)]
        string SfxDefaultPassword {
            // Slots 81 and 82. As with Password, each get returns a fresh managed copy.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(47)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(47)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        /// <summary>
        /// Slots 83 and 84.
        /// </summary>
        [System.Runtime.InteropServices.DispId(48)]
        bzSfxExistingFileBehavior SfxExistingFileBehavior {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(48)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(48)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        /// <summary>
        /// This is the last member, so its slots 85 and 86 end the table. A new member must go
        /// after it, where it shifts no existing slot, and only if the component has a matching
        /// method at slot 87.
        /// </summary>
        [System.Runtime.InteropServices.DispId(49)]
        bool ZipOpenedFiles {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(49)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(49)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
    }
}
