/*
 * Gives .NET code a typed view of a COM object that creates, reads and rewrites zip archives and
 * self-extractors. No member has a managed body: the runtime forwards each call to the COM object,
 * so the interface only works on an instance obtained through COM. The operation methods such as
 * Zip, Unzip and List take no arguments, so what they work on can only come from state held by the
 * COM object, which the properties here read and write. Strings cross as BSTRs, bool values as
 * VARIANT_BOOL, and the list and filter members return COM interface pointers.
 */
namespace BrateRix {
    
    
    /// <summary>
    /// ComImport tells the runtime not to look for a managed implementation. Casting a COM object
    /// to this interface makes the runtime QueryInterface for the Guid below, and the cast throws
    /// InvalidCastException if the object does not expose that interface. The Guid and TypeLibType
    /// values have to stay as they are for that lookup to keep matching the object.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.Guid("DEED0C5F-B560-4E39-ADA6-BE0FAB1D26CE")]
    [System.Runtime.InteropServices.TypeLibType(4176)]
    public interface IBrateRix__0100 : IBrateRix {
        
        /// <summary>
        /// The order of member declarations fixes the vtable slot that each early-bound call uses,
        /// so inserting, removing or reordering members sends calls to the wrong native method even
        /// though every DispId is still right. InternalCall marks each body as supplied by the
        /// runtime's COM stub. DispId is the number a late-bound IDispatch caller uses, and it has
        /// to equal the id the object gives this member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(-552)]
        void AboutBox();
        
        /// <summary>
        /// Zip has no parameters, so it can only act on state already held by the COM object. No
        /// PreserveSig is applied, so the runtime treats bzError as the out value and turns a
        /// failing HRESULT into an exception. Callers therefore have to handle both the returned
        /// bzError and a possible COMException.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(21)]
        bzError Zip();
        
        /// <summary>
        /// The getter and setter each repeat DispId 2 so that a late-bound property get and
        /// property put reach the same member. The BStr attributes make the runtime convert between
        /// a managed string and a BSTR in both directions.
        /// </summary>
        [System.Runtime.InteropServices.DispId(2)]
        string ZipFileName {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(2)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // The In attribute on the setter's value passes the BSTR into the object only. Nothing
            // is copied back into the caller's string after the call.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(2)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// SourceFolder is a BSTR get/put pair at DispId 3 and marshals the same way as
        /// ZipFileName.
        /// </summary>
        [System.Runtime.InteropServices.DispId(3)]
        string SourceFolder {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(3)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(3)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Unzip has the same shape as Zip: no arguments, a bzError result, and exceptions for
        /// failing HRESULTs. The DispIds need not follow declaration order. For example, Zip has
        /// 21, ZipFileName declared after it has 2, and Unzip has 22, because the id only matters
        /// to late-bound callers and the slot only to early-bound ones.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(22)]
        bzError Unzip();

        /// <summary>
        /// DestinationFolder is a BSTR get/put pair at DispId 4 with the same marshaling as the
        /// folder properties above.
        /// </summary>
        [System.Runtime.InteropServices.DispId(4)]
        string DestinationFolder {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(4)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(4)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// FilesToProcess has no setter, so a caller cannot assign a new list and any change has to
        /// go through the returned BrateRixList. The Interface marshaling hands back a COM
        /// interface pointer that the runtime wraps in a managed object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(6)]
        BrateRixList FilesToProcess {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(6)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// FilesToExclude is read-only in the same way as FilesToProcess. It is a separate
        /// BrateRixList object reached through DispId 7.
        /// </summary>
        [System.Runtime.InteropServices.DispId(7)]
        BrateRixList FilesToExclude {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(7)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// List is another parameterless operation that returns bzError. Like Zip and Unzip, it
        /// depends only on state already held by the object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(20)]
        bzError List();

        /// <summary>
        /// CompressionLevel is typed as a 16-bit short. A level held in an int needs an explicit
        /// cast before it can be assigned, and values outside -32768 to 32767 cannot be passed at
        /// all.
        /// </summary>
        [System.Runtime.InteropServices.DispId(9)]
        short CompressionLevel {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(9)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(9)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// The single argument is an object marshaled as a VARIANT and marked Optional, so callers
        /// may leave it out. The In attribute sends it one way only, and the callee decides how an
        /// absent or non-boolean value is treated.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(23)]
        bzError TestZip([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object bCheckCompressedData);
        
        /// <summary>
        /// Delete is a parameterless operation returning bzError. It follows the same exception and
        /// result-code rules as Zip.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(24)]
        bzError Delete();
        
        /// <summary>
        /// Move takes no arguments either, so its inputs come from the object's current property
        /// values.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(25)]
        bzError Move();
        
        /// <summary>
        /// RepairZip has the same shape: no arguments, a bzError result, and exceptions for failing
        /// HRESULTs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(26)]
        bzError RepairZip();
        
        /// <summary>
        /// The comment comes back through the ref string. In and Out make the runtime send the
        /// caller's current string as a BSTR and copy the callee's BSTR back into the same variable
        /// after the call. The caller reads the text from that variable, while the return value
        /// carries the bzError.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(27)]
        bzError GetZipComment([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string sComment);
        
        /// <summary>
        /// Here the string is In-only, so the object receives a BSTR copy and the caller's variable
        /// is left unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(28)]
        bzError SetZipComment([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sComment);

        /// <summary>
        /// The Sfx properties from DispId 30 through 33 are plain BSTR get/put pairs that use the
        /// same marshaling as ZipFileName.
        /// </summary>
        [System.Runtime.InteropServices.DispId(30)]
        string SfxDefaultDestinationFolder {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(30)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(30)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// SfxFileName is a BSTR property at DispId 31. Its getter and setter share that id.
        /// </summary>
        [System.Runtime.InteropServices.DispId(31)]
        string SfxFileName {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(31)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(31)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// SfxRunAfter is a BSTR get/put pair at DispId 32.
        /// </summary>
        [System.Runtime.InteropServices.DispId(32)]
        string SfxRunAfter {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(32)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(32)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// SfxReadmeFile is a BSTR get/put pair at DispId 33.
        /// </summary>
        [System.Runtime.InteropServices.DispId(33)]
        string SfxReadmeFile {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(33)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(33)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// IndexerName makes this indexer compile to a property named SfxMessages, which is the
        /// name other languages see, while C# code writes obj[message]. The bzSfxMessage argument
        /// selects which string is read or written, and both accessors share DispId 34.
        /// </summary>
        [System.Runtime.CompilerServices.IndexerName("SfxMessages")]
        [System.Runtime.InteropServices.DispId(34)]
        string this[bzSfxMessage bsmIndex] {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(34)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(34)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Convert chooses its conversion through the bzConversionType argument, passed In only. It
        /// returns bzError like the other operations.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(35)]
        bzError Convert([System.Runtime.InteropServices.In()] bzConversionType bctConversion);
        
        /// <summary>
        /// The bool members carry no MarshalAs, so the interop default for COM interfaces applies
        /// and each value crosses as a VARIANT_BOOL. RecurseSubfolders uses DispId 14 for both get
        /// and put.
        /// </summary>
        [System.Runtime.InteropServices.DispId(14)]
        bool RecurseSubfolders {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(14)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(14)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// License returns a bool instead of bzError, so its true or false result is the whole
        /// outcome. The key goes in as an In-only BSTR, and a failing HRESULT still surfaces as an
        /// exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(36)]
        bool License([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string sLicenseKey);
        
        /// <summary>
        /// Timestamps is read and written as a bzTimestamps enum value at DispId 16, with no extra
        /// marshaling attributes.
        /// </summary>
        [System.Runtime.InteropServices.DispId(16)]
        bzTimestamps Timestamps {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(16)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(16)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// StoreSecurityDescriptors is a VARIANT_BOOL property at DispId 17.
        /// </summary>
        [System.Runtime.InteropServices.DispId(17)]
        bool StoreSecurityDescriptors {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(17)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(17)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// Abort is a read-write bool at DispId 19. Setting it is an ordinary property put into the
        /// COM object, made through the same interface as the operation calls.
        /// </summary>
        [System.Runtime.InteropServices.DispId(19)]
        bool Abort {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(19)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(19)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// TempFolder is a BSTR get/put pair at DispId 5. It follows the same one-way In rule on
        /// the setter as the other string properties.
        /// </summary>
        [System.Runtime.InteropServices.DispId(5)]
        string TempFolder {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(5)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(5)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// EncryptionMethod is an enum-typed get/put at DispId 10. The value crosses as its
        /// underlying integer.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10)]
        bzEncryptionMethod EncryptionMethod {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(10)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(10)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// Password is a BSTR get/put pair at DispId 12. Because it has a getter, the stored value
        /// can be read back through this interface like any other string property.
        /// </summary>
        [System.Runtime.InteropServices.DispId(12)]
        string Password {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(12)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(12)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// CompressionMethod is an enum-typed get/put at DispId 8. It is separate from the numeric
        /// CompressionLevel at DispId 9.
        /// </summary>
        [System.Runtime.InteropServices.DispId(8)]
        bzCompressionMethod CompressionMethod {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(8)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(8)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// CurrentOperation has a getter only, so callers can read the bzOperation value but never
        /// set it through this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId(18)]
        bzOperation CurrentOperation {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(18)]
            get;
        }
        
        /// <summary>
        /// GetDescription takes a bzValueType and a 32-bit value and returns text as a BSTR. Its
        /// return value is the string itself, so there is no bzError to check, and a failure can
        /// only show as an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(29)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetDescription([System.Runtime.InteropServices.In()] bzValueType bvtType, [System.Runtime.InteropServices.In()] int lValue);

        /// <summary>
        /// Filters is read-only like the file lists. It returns a BrateRixFilters COM interface
        /// pointer wrapped by the runtime, so changes go through that object rather than through
        /// assignment.
        /// </summary>
        [System.Runtime.InteropServices.DispId(13)]
        BrateRixFilters Filters {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(13)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// EncryptionStrength is a 32-bit int get/put at DispId 11.
        /// </summary>
        [System.Runtime.InteropServices.DispId(11)]
        int EncryptionStrength {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(11)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(11)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// PreservePaths is a VARIANT_BOOL property at DispId 15.
        /// </summary>
        [System.Runtime.InteropServices.DispId(15)]
        bool PreservePaths {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(15)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(15)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// SfxRequireAdmin is a VARIANT_BOOL get/put at DispId 37.
        /// </summary>
        [System.Runtime.InteropServices.DispId(37)]
        bool SfxRequireAdmin {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(37)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(37)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// OutputFileName is a BSTR get/put pair at DispId 38, separate from ZipFileName at DispId
        /// 2.
        /// </summary>
        [System.Runtime.InteropServices.DispId(38)]
        string OutputFileName {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(38)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(38)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// SplitSize is a 32-bit int at DispId 39. It is read and written on its own, independently
        /// of SplitSizeHigh.
        /// </summary>
        [System.Runtime.InteropServices.DispId(39)]
        int SplitSize {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(39)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(39)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// SplitSizeHigh is a separate 32-bit int with its own DispId, 40. Setting it and setting
        /// SplitSize are two distinct calls into the object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(40)]
        int SplitSizeHigh {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(40)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(40)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// SfxUpdateStub is a VARIANT_BOOL get/put at DispId 41.
        /// </summary>
        [System.Runtime.InteropServices.DispId(41)]
        bool SfxUpdateStub {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(41)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(41)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// The contents come back in the ref object, marshaled as a VARIANT. The runtime converts
        /// whatever the callee stores into a managed object, so the caller has to check that
        /// object's runtime type before casting it. The bzError is returned separately.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(42)]
        bzError GetZipContents([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object vaZipItems);
        
        /// <summary>
        /// UnicodeMode is an enum-typed get/put at DispId 43 with no MarshalAs.
        /// </summary>
        [System.Runtime.InteropServices.DispId(43)]
        bzUnicodeMode UnicodeMode {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(43)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(43)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// RestoreSecurityDescriptors is a VARIANT_BOOL get/put at DispId 44, separate from
        /// StoreSecurityDescriptors at DispId 17.
        /// </summary>
        [System.Runtime.InteropServices.DispId(44)]
        bool RestoreSecurityDescriptors {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(44)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(44)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// BackgroundProcessing is a VARIANT_BOOL get/put at DispId 45.
        /// </summary>
        [System.Runtime.InteropServices.DispId(45)]
        bool BackgroundProcessing {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(45)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(45)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// SfxGui is an enum-typed get/put of type bzSfxGui at DispId 46.
        /// </summary>
        [System.Runtime.InteropServices.DispId(46)]
        bzSfxGui SfxGui {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(46)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(46)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// SfxDefaultPassword is a BSTR get/put pair at DispId 47, with the same marshaling as
        /// Password.
        /// </summary>
        [System.Runtime.InteropServices.DispId(47)]
        string SfxDefaultPassword {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(47)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(47)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// SfxExistingFileBehavior is an enum-typed get/put at DispId 48.
        /// </summary>
        [System.Runtime.InteropServices.DispId(48)]
        bzSfxExistingFileBehavior SfxExistingFileBehavior {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(48)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(48)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// ZipOpenedFiles is a VARIANT_BOOL get/put at DispId 49 and the last slot in the vtable
        /// order. Any new member appended after it takes the next slot.
        /// </summary>
        [System.Runtime.InteropServices.DispId(49)]
        bool ZipOpenedFiles {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(49)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(49)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
    }
}
