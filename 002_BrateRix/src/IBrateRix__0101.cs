/*
 * Declares the COM interface through which managed code drives a native archive component, adding
 * to the IBrateRix interface it derives from. Calls go through runtime interop rather than late
 * binding. The operation methods (Zip, Unzip, List, Delete, Move, RepairZip and others) take no
 * path arguments, so any paths and settings they use can only come from properties set earlier on
 * the same object. Each operation returns a bzError value. Strings cross the boundary as BSTRs and
 * the object-typed arguments as VARIANTs.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace BrateRix
{
    /// <summary>
    /// ComImport means the runtime never implements this interface itself. An instance is obtained
    /// by casting a COM object's runtime callable wrapper, and that cast performs a QueryInterface
    /// with the Guid below. The order of the member declarations fixes the vtable slot each call
    /// uses, so reordering, inserting or removing a member sends every later call to the wrong
    /// native entry.
    /// </summary>
    [ComImport]
    [TypeLibType(4176)]
    [Guid("DEDF1405-C86E-46D3-9407-E09FB4DD9C2C")]
    public interface IBrateRix__0101 : IBrateRix
    {
        /// <summary>
        /// Takes nothing and returns nothing. It is the only member here without a bzError, bool or
        /// property result.
        /// </summary>
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AboutBox();

        /// <summary>
        /// PreserveSig is not applied, so the runtime handles the native HRESULT itself. A failing
        /// HRESULT is thrown as an exception, and the bzError seen here is the method's out-retval
        /// value. Callers therefore need to handle both an exception and a returned error code.
        /// </summary>
        [DispId(21)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bzError Zip();

        /// <summary>
        /// The getter and setter share one DispId; COM tells them apart by invoke kind, so both
        /// accessors must keep the same id. The value is marshaled as a BSTR in each direction.
        /// </summary>
        [DispId(2)]
        string ZipFileName
        {
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(3)]
        string SourceFolder
        {
            [DispId(3)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(3)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// Like Zip, it has no parameters, so the folder it writes to can only come from a property
        /// such as DestinationFolder set beforehand.
        /// </summary>
        [DispId(22)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bzError Unzip();

        [DispId(4)]
        string DestinationFolder
        {
            [DispId(4)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(4)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// Only a getter is declared, so the list object cannot be replaced from managed code.
        /// Entries are changed through the returned BrateRixList, which arrives as an interface
        /// pointer wrapped for managed use.
        /// </summary>
        [DispId(6)]
        BrateRixList FilesToProcess
        {
            [DispId(6)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(7)]
        BrateRixList FilesToExclude
        {
            [DispId(7)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Returns only a bzError, so whatever it produces is not handed back through this
        /// signature.
        /// </summary>
        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bzError List();

        /// <summary>
        /// The level is a 16-bit value. A larger int needs an explicit cast, which silently wraps:
        /// (short)70000 becomes 4464.
        /// </summary>
        [DispId(9)]
        short CompressionLevel
        {
            [DispId(9)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(9)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        /// <summary>
        /// Optional with Struct marshaling makes the argument a VARIANT. Omitting it passes
        /// Type.Missing, which the marshaler sends as a missing-parameter VARIANT, while passing
        /// true sends a VARIANT holding a boolean.
        /// </summary>
        [DispId(23)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bzError TestZip([In][Optional][MarshalAs(UnmanagedType.Struct)] object bCheckCompressedData);

        [DispId(24)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bzError Delete();

        [DispId(25)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bzError Move();

        [DispId(26)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bzError RepairZip();

        /// <summary>
        /// The string is marshaled in both directions: the current value goes in as a BSTR and the
        /// native side may replace it. After the call the same variable holds the returned comment.
        /// </summary>
        [DispId(27)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bzError GetZipComment([In][Out][MarshalAs(UnmanagedType.BStr)] ref string sComment);

        /// <summary>
        /// The comment travels one way only; the In attribute means no changed value is copied
        /// back.
        /// </summary>
        [DispId(28)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bzError SetZipComment([In][MarshalAs(UnmanagedType.BStr)] string sComment);

        [DispId(30)]
        string SfxDefaultDestinationFolder
        {
            [DispId(30)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(30)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(31)]
        string SfxFileName
        {
            [DispId(31)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(31)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(32)]
        string SfxRunAfter
        {
            [DispId(32)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(32)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(33)]
        string SfxReadmeFile
        {
            [DispId(33)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(33)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// IndexerName renames the underlying property to SfxMessages for COM and for other .NET
        /// languages. In C# it is reached as obj[someBzSfxMessage], with each enum value selecting
        /// one string.
        /// </summary>
        [IndexerName("SfxMessages")]
        [DispId(34)]
        string this[bzSfxMessage bsmIndex]
        {
            [DispId(34)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(34)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// The enum is passed as its underlying integer. A value cast from an undefined integer
        /// compiles and reaches the native side unchanged.
        /// </summary>
        [DispId(35)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bzError Convert([In] bzConversionType bctConversion);

        /// <summary>
        /// Under COM interop, bool is marshaled by default as a VARIANT_BOOL. That default applies
        /// to every bool property and return in this interface.
        /// </summary>
        [DispId(14)]
        bool RecurseSubfolders
        {
            [DispId(14)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(14)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        /// <summary>
        /// Unlike the operation methods, this returns a plain bool rather than a bzError. The key
        /// is sent as a BSTR.
        /// </summary>
        [DispId(36)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool License([In][MarshalAs(UnmanagedType.BStr)] string sLicenseKey);

        [DispId(16)]
        bzTimestamps Timestamps
        {
            [DispId(16)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(16)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        [DispId(17)]
        bool StoreSecurityDescriptors
        {
            [DispId(17)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(17)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        /// <summary>
        /// Declared writable as well as readable, unlike CurrentOperation, which is read-only.
        /// </summary>
        [DispId(19)]
        bool Abort
        {
            [DispId(19)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(19)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        [DispId(5)]
        string TempFolder
        {
            [DispId(5)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(5)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(10)]
        bzEncryptionMethod EncryptionMethod
        {
            [DispId(10)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        [DispId(12)]
        string Password
        {
            [DispId(12)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(12)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(8)]
        bzCompressionMethod CompressionMethod
        {
            [DispId(8)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(8)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        /// <summary>
        /// Only a getter is declared, so managed code can read this value but cannot assign it.
        /// </summary>
        [DispId(18)]
        bzOperation CurrentOperation
        {
            [DispId(18)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// Both arguments are passed by value. The returned BSTR is converted to a managed string,
        /// and the marshaler frees the native buffer.
        /// </summary>
        [DispId(29)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetDescription([In] bzValueType bvtType, [In] int lValue);

        /// <summary>
        /// Only a getter is declared. Filters are changed through the returned BrateRixFilters
        /// object.
        /// </summary>
        [DispId(13)]
        BrateRixFilters Filters
        {
            [DispId(13)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// A bare 32-bit int with no enum. No range is enforced on the managed side, so any int
        /// reaches the native object.
        /// </summary>
        [DispId(11)]
        int EncryptionStrength
        {
            [DispId(11)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(11)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        [DispId(15)]
        bool PreservePaths
        {
            [DispId(15)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(15)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        [DispId(37)]
        bool SfxRequireAdmin
        {
            [DispId(37)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(37)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        [DispId(38)]
        string OutputFileName
        {
            [DispId(38)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(38)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(39)]
        int SplitSize
        {
            [DispId(39)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(39)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        /// <summary>
        /// Declared as a 32-bit property of its own, separate from SplitSize. Nothing in this
        /// declaration combines the two, so each has to be set on its own.
        /// </summary>
        [DispId(40)]
        int SplitSizeHigh
        {
            [DispId(40)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(40)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        [DispId(41)]
        bool SfxUpdateStub
        {
            [DispId(41)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(41)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        /// <summary>
        /// The VARIANT is passed by reference in both directions, so the native side can replace
        /// it. After the call the caller checks the runtime type of the object it gets back before
        /// casting.
        /// </summary>
        [DispId(42)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bzError GetZipContents([In][Out][MarshalAs(UnmanagedType.Struct)] ref object vaZipItems);

        [DispId(43)]
        bzUnicodeMode UnicodeMode
        {
            [DispId(43)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(43)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        [DispId(44)]
        bool RestoreSecurityDescriptors
        {
            [DispId(44)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(44)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        [DispId(45)]
        bool BackgroundProcessing
        {
            [DispId(45)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(45)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        /// <summary>
        /// Enum-typed like Timestamps and EncryptionMethod, it is carried as the enum's underlying
        /// integer.
        /// </summary>
        [DispId(46)]
        bzSfxGui SfxGui
        {
            [DispId(46)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(46)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        [DispId(47)]
        string SfxDefaultPassword
        {
            [DispId(47)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(47)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// A value outside bzSfxExistingFileBehavior can still be assigned through a cast and is
        /// passed on as is.
        /// </summary>
        [DispId(48)]
        bzSfxExistingFileBehavior SfxExistingFileBehavior
        {
            [DispId(48)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(48)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        /// <summary>
        /// Last member of the interface: a new member appended after it takes the next vtable slot,
        /// while one inserted above it shifts this one's slot.
        /// </summary>
        [DispId(49)]
        bool ZipOpenedFiles
        {
            [DispId(49)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(49)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }
    }
}
