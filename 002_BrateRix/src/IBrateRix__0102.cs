/*
 * Declares a COM interface that extends IBrateRix with operation methods (Zip, Unzip, List,
 * TestZip, Delete, Move, RepairZip, Convert, GetZipContents) and a large set of read-write and
 * read-only settings properties. No member has a managed body: InternalCall leaves the work to the
 * runtime, which forwards each call to the underlying COM object through its runtime-callable
 * wrapper. On the way, strings are marshalled as BSTRs, bool as VARIANT_BOOL and object parameters
 * as VARIANTs. The operation methods take few or no arguments, so a caller first sets properties
 * on one object and then calls an operation, checking the bzError it returns. To get this
 * interface from an object typed as BrateRix or IBrateRix, the caller casts it, which queries the
 * COM object for this interface's Guid.
 */
namespace BrateRix
{
    /// <summary>
    /// COM import of a dispatch interface. Members bind by DispId rather than by declaration order,
    /// so each DispId must match the native type library exactly. Reordering members here is
    /// harmless, but changing any DispId breaks the call it names.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport()]
    [global::System.Runtime.InteropServices.Guid("DEE0AC9E-9B5A-475E-8B4E-1D59A9F0AFCB")]
    [global::System.Runtime.InteropServices.TypeLibType(4176)]
    public interface IBrateRix__0102 : global::BrateRix.IBrateRix
    {
        /// <summary>
        /// DispId -552 is the standard DISPID_ABOUTBOX used by ActiveX controls, so hosts can find
        /// this member without knowing the interface.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(-552)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AboutBox();
        
        /// <summary>
        /// Like every operation method here, failures come back as a bzError value instead of an
        /// exception, so callers must check the return value.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(21)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        global::BrateRix.bzError Zip();
        
        /// <summary>
        /// The getter and setter both repeat the property's DispId 2. A property's DispId is shared
        /// between its accessors, so changing one without the other splits the property across two
        /// dispatch members.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(2)]
        string ZipFileName
        {
            // Marshalled as a BSTR, a length-prefixed COM string that the runtime allocates and
            // frees across the boundary.
            [global::System.Runtime.InteropServices.DispIdAttribute(2)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // The setter uses the same BSTR marshalling as the getter, and [In] means the string
            // only travels toward the component. A null managed string is passed as a null BSTR,
            // not as a zero-length one.
            [global::System.Runtime.InteropServices.DispIdAttribute(2)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// SourceFolder follows the ZipFileName pattern: the property and both accessors carry the
        /// same DispId, 3, and the value is a BSTR in both directions.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(3)]
        string SourceFolder
        {
            // The marshaller turns the BSTR that the component returns into a new managed string
            // and then frees the native BSTR, so the caller has nothing to release.
            [global::System.Runtime.InteropServices.DispIdAttribute(3)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // Assigning here sends the new folder string to the component at once. Nothing is
            // cached on the managed side, so a later get reads back whatever the component then
            // holds.
            [global::System.Runtime.InteropServices.DispIdAttribute(3)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Unzip takes no arguments, so whatever it acts on has to be set up beforehand through
        /// this object's properties. Two failure paths are kept apart: the bzError return value,
        /// and a COMException that the wrapper raises if the COM call itself reports a failing
        /// HRESULT.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(22)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        global::BrateRix.bzError Unzip();
        
        /// <summary>
        /// DestinationFolder has DispId 4, which sits between SourceFolder (3) and TempFolder (5).
        /// DispIds here are not in declaration order, so a DispId has to be looked up on the member
        /// rather than counted from its position.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(4)]
        string DestinationFolder
        {
            // The getter reads the component's current destination string, returned as a BSTR and
            // converted to a managed string.
            [global::System.Runtime.InteropServices.DispIdAttribute(4)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // The setter passes the folder as an [In] BSTR; a null string is sent as a null BSTR.
            [global::System.Runtime.InteropServices.DispIdAttribute(4)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// This property is read-only. Callers fill the list object returned here in place instead
        /// of assigning a new list.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(6)]
        global::BrateRix.BrateRixList FilesToProcess
        {
            // Returned as a COM interface pointer, so the managed wrapper refers to the
            // component's own list rather than a copy.
            [global::System.Runtime.InteropServices.DispIdAttribute(6)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// FilesToExclude is a second list with its own DispId, 7, kept apart from FilesToProcess
        /// at 6. With only a getter, assigning to it does not compile, so exclusions are added
        /// through the object the getter returns.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(7)]
        global::BrateRix.BrateRixList FilesToExclude
        {
            // The getter hands back an interface pointer that the runtime wraps as BrateRixList.
            // The CoClass attribute on that type only affects "new", and plays no part in this
            // returned object.
            [global::System.Runtime.InteropServices.DispIdAttribute(7)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// List returns only a bzError and has no out parameter, unlike GetZipContents, which hands
        /// data back through its ref VARIANT.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(20)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        global::BrateRix.bzError List();
        
        /// <summary>
        /// A 16-bit short maps to the COM I2 type. Widening it to int would change the marshalled
        /// type and no longer match the type library.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(9)]
        short CompressionLevel
        {
            // The getter returns the raw 16-bit value, and the managed side enforces no range on
            // it.
            [global::System.Runtime.InteropServices.DispIdAttribute(9)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // A C# int has to be cast to short before it is assigned. Outside −32768..32767 an
            // unchecked cast wraps silently, so (short)40000 becomes −25536, and that number is
            // what reaches the component.
            [global::System.Runtime.InteropServices.DispIdAttribute(9)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// The Optional attribute lets callers omit bCheckCompressedData. COM then receives a
        /// missing-argument VARIANT, and the native side picks the default. The parameter is
        /// declared as object with UnmanagedType.Struct, so it is marshalled as a VARIANT, and any
        /// value passed must convert to a VARIANT.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(23)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        global::BrateRix.bzError TestZip([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object bCheckCompressedData);
        
        /// <summary>
        /// Delete, like Zip and Unzip, takes no arguments, so the call works on whatever the
        /// object's properties hold at that moment.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(24)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        global::BrateRix.bzError Delete();
        
        /// <summary>
        /// Move has DispId 25 in the 20–26 run of argument-free operations. Like the others, its
        /// result is a bzError value and not an exception.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(25)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        global::BrateRix.bzError Move();
        
        /// <summary>
        /// RepairZip also takes no arguments, so it depends on properties set earlier on the same
        /// object.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(26)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        global::BrateRix.bzError RepairZip();
        
        /// <summary>
        /// sComment is passed by reference with both In and Out. The native side may free the
        /// incoming BSTR and store a new one, so the caller's string variable is replaced after the
        /// call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(27)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        global::BrateRix.bzError GetZipComment([global::System.Runtime.InteropServices.InAttribute(), global::System.Runtime.InteropServices.OutAttribute(), global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] ref string sComment);
        
        /// <summary>
        /// Only an input BSTR is passed here, so the component cannot change the caller's string.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(28)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        global::BrateRix.bzError SetZipComment([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string sComment);
        
        /// <summary>
        /// SfxDefaultDestinationFolder (30) opens a run of Sfx-named string properties, DispIds
        /// 30–33, that all use the same BSTR get/set pattern.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(30)]
        string SfxDefaultDestinationFolder
        {
            // The getter returns the component's current value as a new managed string.
            [global::System.Runtime.InteropServices.DispIdAttribute(30)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // The setter sends the string as an [In] BSTR; null becomes a null BSTR.
            [global::System.Runtime.InteropServices.DispIdAttribute(30)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// SfxFileName has DispId 31. It is a separate property from ZipFileName (2) and
        /// OutputFileName (38), and each of the three is set on its own.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(31)]
        string SfxFileName
        {
            // The getter returns a BSTR that the marshaller converts and then frees.
            [global::System.Runtime.InteropServices.DispIdAttribute(31)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // The setter passes the name as an [In] BSTR.
            [global::System.Runtime.InteropServices.DispIdAttribute(31)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// SfxRunAfter has DispId 32 and uses the same string pattern as the other Sfx-named
        /// properties.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(32)]
        string SfxRunAfter
        {
            // The getter reads back the stored string.
            [global::System.Runtime.InteropServices.DispIdAttribute(32)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // The setter is [In] only, so the component gets a copy of the text.
            [global::System.Runtime.InteropServices.DispIdAttribute(32)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// SfxReadmeFile has DispId 33, the last of the 30–33 run of Sfx-named strings.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(33)]
        string SfxReadmeFile
        {
            // The getter converts the component's BSTR to a managed string.
            [global::System.Runtime.InteropServices.DispIdAttribute(33)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // The setter sends the new value as an [In] BSTR.
            [global::System.Runtime.InteropServices.DispIdAttribute(33)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// In COM this is a parameterised property, and C# exposes it as an indexer. IndexerName
        /// keeps the COM-visible name as SfxMessages instead of the default Item, which dispatch
        /// callers rely on.
        /// </summary>
        [global::System.Runtime.CompilerServices.IndexerName("SfxMessages")]
        [global::System.Runtime.InteropServices.DispIdAttribute(34)]
        string this[[global::System.Runtime.InteropServices.InAttribute()] global::BrateRix.bzSfxMessage bsmIndex]
        {
            // C# callers still write obj[key]. IndexerName only changes the metadata names of the
            // accessors to get_SfxMessages and set_SfxMessages, and the key goes over as the
            // property's argument under DispId 34.
            [global::System.Runtime.InteropServices.DispIdAttribute(34)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // In the setter the index comes first and the new BSTR value second, both [In]. So
            // obj[key] = text sends key and then text to the component.
            [global::System.Runtime.InteropServices.DispIdAttribute(34)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// bctConversion is passed as an enum value, so it must be one the native component
        /// defines.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(35)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        global::BrateRix.bzError Convert([global::System.Runtime.InteropServices.InAttribute()] global::BrateRix.bzConversionType bctConversion);
        
        /// <summary>
        /// In a COM interface signature, bool is marshalled by default as a VARIANT_BOOL, where
        /// true is −1 and false is 0. The marshaller converts in both directions, so C# code only
        /// ever sees true or false.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(14)]
        bool RecurseSubfolders
        {
            // The getter turns the component's VARIANT_BOOL into a managed bool.
            [global::System.Runtime.InteropServices.DispIdAttribute(14)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The setter sends true as −1 and false as 0.
            [global::System.Runtime.InteropServices.DispIdAttribute(14)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Returns a bool from the native call, not a bzError, so a rejected key shows up as false
        /// rather than as an error code.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(36)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool License([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string sLicenseKey);
        
        /// <summary>
        /// An enum property passes as its underlying integer. C# allows any integer to be cast to
        /// the enum type, so a value outside the declared members reaches the component without a
        /// managed-side check.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(16)]
        global::BrateRix.bzTimestamps Timestamps
        {
            // The getter can return a number that no bzTimestamps member names, because an enum in
            // C# may hold any value of its underlying type.
            [global::System.Runtime.InteropServices.DispIdAttribute(16)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The setter passes the enum's integer value as [In].
            [global::System.Runtime.InteropServices.DispIdAttribute(16)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// StoreSecurityDescriptors (17) and RestoreSecurityDescriptors (44) are separate
        /// properties with their own DispIds, and setting one does not change the other in this
        /// interface.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(17)]
        bool StoreSecurityDescriptors
        {
            // The getter returns the flag through VARIANT_BOOL conversion.
            [global::System.Runtime.InteropServices.DispIdAttribute(17)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The setter passes the flag as an [In] VARIANT_BOOL.
            [global::System.Runtime.InteropServices.DispIdAttribute(17)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// A read-write flag. It is separate from the operation methods, so a caller can set it
        /// while an operation is in progress, for example from a progress callback.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(19)]
        bool Abort
        {
            // The getter reads the component's current flag, so it reflects any change the
            // component itself has made to it.
            [global::System.Runtime.InteropServices.DispIdAttribute(19)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The setter passes the new flag as [In]. It takes effect in the component, not in a
            // managed copy.
            [global::System.Runtime.InteropServices.DispIdAttribute(19)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// TempFolder has DispId 5 and follows the same BSTR get/set pattern as the other folder
        /// properties.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(5)]
        string TempFolder
        {
            // The getter returns a new managed string made from the component's BSTR.
            [global::System.Runtime.InteropServices.DispIdAttribute(5)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // The setter passes the path as an [In] BSTR; null is sent as a null BSTR.
            [global::System.Runtime.InteropServices.DispIdAttribute(5)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// EncryptionMethod (10), EncryptionStrength (11) and Password (12) are three independent
        /// properties. Nothing in this interface ties them together, so each has to be set on its
        /// own.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(10)]
        global::BrateRix.bzEncryptionMethod EncryptionMethod
        {
            // The getter returns the enum's integer as bzEncryptionMethod, whether or not it
            // matches a declared member.
            [global::System.Runtime.InteropServices.DispIdAttribute(10)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The setter sends the enum value as its underlying integer.
            [global::System.Runtime.InteropServices.DispIdAttribute(10)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Password is a BSTR string in both directions, under DispId 12 on the property and both
        /// accessors.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(12)]
        string Password
        {
            // The getter returns the stored value as a managed string.
            [global::System.Runtime.InteropServices.DispIdAttribute(12)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // The setter sends the text as an [In] BSTR.
            [global::System.Runtime.InteropServices.DispIdAttribute(12)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// CompressionMethod (8) is an enum and separate from CompressionLevel (9), which is a
        /// short, so the two are set independently.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(8)]
        global::BrateRix.bzCompressionMethod CompressionMethod
        {
            // The getter returns the method as its enum integer.
            [global::System.Runtime.InteropServices.DispIdAttribute(8)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The setter passes the enum's integer value as [In].
            [global::System.Runtime.InteropServices.DispIdAttribute(8)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// This property is read-only because the component reports its state here and callers do
        /// not set it.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(18)]
        global::BrateRix.bzOperation CurrentOperation
        {
            // The only accessor is this get under DispId 18. Each read asks the component again,
            // so two reads during an operation can differ.
            [global::System.Runtime.InteropServices.DispIdAttribute(18)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Takes a value type and a number and returns a text description from the component.
        /// lValue is a 32-bit int, so any value passed must fit that range.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(29)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetDescription([global::System.Runtime.InteropServices.InAttribute()] global::BrateRix.bzValueType bvtType, [global::System.Runtime.InteropServices.InAttribute()] int lValue);
        
        /// <summary>
        /// This property is read-only and exposes the component's filter collection as an interface
        /// to be changed in place.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(13)]
        global::BrateRix.BrateRixFilters Filters
        {
            // BrateRixFilters and its base IBrateRixFilters declare no members, so C# code has to
            // cast the returned object to an interface that does before it can use any filter
            // setting. The cast does a QueryInterface and throws InvalidCastException if the
            // object does not support the requested Guid.
            [global::System.Runtime.InteropServices.DispIdAttribute(13)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// EncryptionStrength is a plain 32-bit int (COM I4), and no enum limits the values a
        /// caller can pass.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(11)]
        int EncryptionStrength
        {
            // The getter returns the component's stored number unchanged.
            [global::System.Runtime.InteropServices.DispIdAttribute(11)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The setter passes any int as [In], with no check on the managed side.
            [global::System.Runtime.InteropServices.DispIdAttribute(11)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// PreservePaths has DispId 15 and is a bool marshalled as a VARIANT_BOOL like the other
        /// flags.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(15)]
        bool PreservePaths
        {
            // The getter converts the component's VARIANT_BOOL into a managed bool.
            [global::System.Runtime.InteropServices.DispIdAttribute(15)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The setter sends −1 for true and 0 for false.
            [global::System.Runtime.InteropServices.DispIdAttribute(15)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// SfxRequireAdmin has DispId 37 and is a bool property with both accessors on that same
        /// DispId.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(37)]
        bool SfxRequireAdmin
        {
            // The getter reads the flag back from the component.
            [global::System.Runtime.InteropServices.DispIdAttribute(37)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The setter passes the flag as [In].
            [global::System.Runtime.InteropServices.DispIdAttribute(37)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// OutputFileName has DispId 38 and is a separate string from ZipFileName (2), so setting
        /// one leaves the other unchanged in this interface.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(38)]
        string OutputFileName
        {
            // The getter returns the stored name as a managed string.
            [global::System.Runtime.InteropServices.DispIdAttribute(38)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // The setter sends the name as an [In] BSTR.
            [global::System.Runtime.InteropServices.DispIdAttribute(38)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// SplitSize and SplitSizeHigh are two 32-bit halves, which lets a split size go beyond the
        /// range of one int. A 64-bit value v would split as SplitSize = (int)(v &amp; 0xFFFFFFFF)
        /// and SplitSizeHigh = (int)(v &gt;&gt; 32). For example, 5 GiB, which is 5368709120, gives
        /// low 1073741824 and high 1.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(39)]
        int SplitSize
        {
            // The getter returns the low half as a signed int, so any low half of 2^31 or more
            // reads as negative. For example, 3 GiB is 3221225472, which gives SplitSize
            // −1073741824 and SplitSizeHigh 0. Rebuild the value as ((long)high << 32) |
            // (uint)low, because without the uint cast the sign extension fills the upper 32 bits
            // with ones.
            [global::System.Runtime.InteropServices.DispIdAttribute(39)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // To set a low half above int.MaxValue, use unchecked((int)(v & 0xFFFFFFFF)). In a
            // checked context the plain cast throws OverflowException for such values.
            [global::System.Runtime.InteropServices.DispIdAttribute(39)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// This is the high 32 bits of the split size. It pairs with SplitSize, and both must be
        /// set together to describe one value.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(40)]
        int SplitSizeHigh
        {
            // The getter returns the upper 32 bits. For example, 10 GiB is 10737418240, which
            // reads back as high 2 and low −2147483648 (0x80000000 as a signed int).
            [global::System.Runtime.InteropServices.DispIdAttribute(40)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The setter takes (int)(v >> 32). Values below 2^63 keep this non-negative.
            [global::System.Runtime.InteropServices.DispIdAttribute(40)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// SfxUpdateStub has DispId 41 and is a bool flag in the same VARIANT_BOOL pattern.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(41)]
        bool SfxUpdateStub
        {
            // The getter returns the flag from the component.
            [global::System.Runtime.InteropServices.DispIdAttribute(41)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The setter sends the flag as [In].
            [global::System.Runtime.InteropServices.DispIdAttribute(41)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// vaZipItems is passed by reference as a VARIANT, so its contents are filled in by the
        /// component. Its runtime type depends on what the native side stores there, so callers
        /// must cast it after the call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(42)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        global::BrateRix.bzError GetZipContents([global::System.Runtime.InteropServices.InAttribute(), global::System.Runtime.InteropServices.OutAttribute(), global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object vaZipItems);
        
        /// <summary>
        /// UnicodeMode has DispId 43 and is an enum passed as its underlying integer, unchecked on
        /// the managed side.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(43)]
        global::BrateRix.bzUnicodeMode UnicodeMode
        {
            // The getter can return an integer that no bzUnicodeMode member names.
            [global::System.Runtime.InteropServices.DispIdAttribute(43)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The setter passes the enum value as [In].
            [global::System.Runtime.InteropServices.DispIdAttribute(43)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// RestoreSecurityDescriptors has DispId 44 and is separate from StoreSecurityDescriptors
        /// at 17.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(44)]
        bool RestoreSecurityDescriptors
        {
            // The getter converts the component's VARIANT_BOOL to bool.
            [global::System.Runtime.InteropServices.DispIdAttribute(44)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The setter sends the flag as [In].
            [global::System.Runtime.InteropServices.DispIdAttribute(44)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// This is a flag the component reads. Turning it on changes whether operation calls return
        /// while work is still running, so callers may need to check CurrentOperation or use Abort
        /// instead of relying on the return value.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(45)]
        bool BackgroundProcessing
        {
            // The getter reports the flag as the component currently holds it.
            [global::System.Runtime.InteropServices.DispIdAttribute(45)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Setting this before an operation call decides how that call behaves. The value sent
            // is the VARIANT_BOOL form of the bool.
            [global::System.Runtime.InteropServices.DispIdAttribute(45)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// SfxGui has DispId 46 and is an enum property in the usual integer-marshalled form.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(46)]
        global::BrateRix.bzSfxGui SfxGui
        {
            // The getter returns the enum integer as bzSfxGui.
            [global::System.Runtime.InteropServices.DispIdAttribute(46)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The setter passes the enum value as [In].
            [global::System.Runtime.InteropServices.DispIdAttribute(46)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// This is a BSTR string like Password, and it is marshalled into native memory on each
        /// set.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(47)]
        string SfxDefaultPassword
        {
            // The getter returns the stored value as a new managed string.
            [global::System.Runtime.InteropServices.DispIdAttribute(47)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // The setter sends the text as an [In] BSTR; null is sent as a null BSTR.
            [global::System.Runtime.InteropServices.DispIdAttribute(47)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// SfxExistingFileBehavior has DispId 48 and is an enum whose integer passes to the
        /// component unchecked on the managed side.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(48)]
        global::BrateRix.bzSfxExistingFileBehavior SfxExistingFileBehavior
        {
            // The getter returns the component's integer as bzSfxExistingFileBehavior.
            [global::System.Runtime.InteropServices.DispIdAttribute(48)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The setter passes the enum value as [In].
            [global::System.Runtime.InteropServices.DispIdAttribute(48)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// ZipOpenedFiles has DispId 49, the highest DispId in this interface, and is a bool flag.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(49)]
        bool ZipOpenedFiles
        {
            // The getter reads the flag back through VARIANT_BOOL conversion.
            [global::System.Runtime.InteropServices.DispIdAttribute(49)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The setter sends the flag as [In], −1 for true and 0 for false.
            [global::System.Runtime.InteropServices.DispIdAttribute(49)]
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: global::System.Runtime.InteropServices.InAttribute()]
            set;
        }
    }
}
