/*
 * Declares the .NET binding to a native COM archive component, so managed code can call the object
 * through interface slots and dispatch IDs. Zip, Unzip, List and the other operations take no file
 * arguments, so their inputs come from properties set beforehand: names, folders, compression,
 * encryption and self-extractor options. Each operation reports its outcome as a returned bzError
 * value, apart from License, which returns a bool. Strings cross the boundary as BSTRs and
 * object-typed arguments as VARIANTs.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;

namespace BrateRix
{
    /// <summary>
    /// ComImport means no managed implementation exists; the runtime matches this interface to the
    /// native object by the Guid. Member order matters: the declaration order sets the slot each
    /// call uses, so inserting, removing or reordering members makes calls land on the wrong native
    /// method.
    /// </summary>
    [ComImport, Guid("DEE7ACD1-8606-4F94-8AB6-3E5E73B1AEA8"), TypeLibType(4176)]
    public interface IBrateRix__0104 : IBrateRix
    {
        /// <summary>
        /// Like every member here, AboutBox carries a DispId, which late-bound callers use to reach
        /// it.
        /// </summary>
        [DispId(-552)]
        void AboutBox();
        /// <summary>
        /// Zip takes no arguments, so the archive name, source folder and option properties must be
        /// set before the call.
        /// </summary>
        [DispId(21)]
        bzError Zip();

        /// <summary>
        /// The getter and setter share the property's DispId, and the string travels as a BSTR in
        /// both directions.
        /// </summary>
        [DispId(2)]
        string ZipFileName
        {
            [DispId(2)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(2)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            
            set;
        }

        [DispId(3)]
        string SourceFolder
        {
            [DispId(3)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(3)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            
            set;
        }

        [DispId(22)]
        bzError Unzip();

        [DispId(4)]
        string DestinationFolder
        {
            [DispId(4)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(4)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            
            set;
        }

        /// <summary>
        /// FilesToProcess has only a getter, so callers cannot assign a new list; they change the
        /// returned list object in place.
        /// </summary>
        [DispId(6)]
        BrateRixList FilesToProcess
        {
            [DispId(6)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(7)]
        BrateRixList FilesToExclude
        {
            [DispId(7)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(20)]
        bzError List();

        /// <summary>
        /// CompressionLevel is a 16-bit short, so values outside its range cannot be passed.
        /// </summary>
        [DispId(9)]
        short CompressionLevel
        {
            [DispId(9)]
            get;
            [DispId(9)]
            
            [param: In]
            set;
        }

        /// <summary>
        /// Because the parameter is optional and marshalled as a VARIANT, callers may omit it or
        /// pass any value a VARIANT can carry.
        /// </summary>
        [DispId(23)]
        bzError TestZip([Optional, MarshalAs(UnmanagedType.Struct), In] object bCheckCompressedData);

        [DispId(24)]
        bzError Delete();
        [DispId(25)]
        bzError Move();
        [DispId(26)]
        bzError RepairZip();

        /// <summary>
        /// The comment is passed by reference as an in/out BSTR, so the caller's string is sent in
        /// and the value left in it afterwards is read back, while the status comes through the
        /// bzError return.
        /// </summary>
        [DispId(27)]
        bzError GetZipComment([MarshalAs(UnmanagedType.BStr), Out, In] ref string sComment);

        /// <summary>
        /// SetZipComment sends the comment in one direction only, unlike the by-reference
        /// GetZipComment.
        /// </summary>
        [DispId(28)]
        bzError SetZipComment([MarshalAs(UnmanagedType.BStr), In] string sComment);

        [DispId(30)]
        string SfxDefaultDestinationFolder
        {
            [DispId(30)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(30)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            
            set;
        }

        [DispId(31)]
        string SfxFileName
        {
            [DispId(31)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(31)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            
            set;
        }

        [DispId(32)]
        string SfxRunAfter
        {
            [DispId(32)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(32)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            
            set;
        }

        [DispId(33)]
        string SfxReadmeFile
        {
            [DispId(33)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(33)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            
            set;
        }

		/// <summary>
		/// IndexerName exposes this indexer under the name SfxMessages to other languages, and each
		/// bzSfxMessage key gets or sets its own string.
		/// </summary>
		[DispId(34)]
		[IndexerName("SfxMessages")]
		string this[bzSfxMessage bsmIndex]
		{
			[DispId(34)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[DispId(34)]
			[param: In, MarshalAs(UnmanagedType.BStr)]
			
			set;
		}

        /// <summary>
        /// The kind of conversion is chosen only by the bzConversionType argument; any other inputs
        /// come from the properties.
        /// </summary>
        [DispId(35)]
        bzError Convert([In] bzConversionType bctConversion);

        [DispId(14)]
        bool RecurseSubfolders
        {
            [DispId(14)]
            
            get;
            [DispId(14)]
            
            [param: In]
            set;
        }
        /// <summary>
        /// License is the only method here that returns a bool rather than a bzError.
        /// </summary>
        [DispId(36)]
        bool License([MarshalAs(UnmanagedType.BStr), In] string sLicenseKey);
        [DispId(16)]
        bzTimestamps Timestamps
        {
            [DispId(16)]
            
            get;
            [DispId(16)]
            
            [param: In]
            set;
        }
        [DispId(17)]
        bool StoreSecurityDescriptors
        {
            [DispId(17)]
            
            get;
            [DispId(17)]
            
            [param: In]
            set;
        }
        /// <summary>
        /// Abort is a writable flag, unlike the read-only CurrentOperation, so callers can set it
        /// while the object is in use.
        /// </summary>
        [DispId(19)]
        bool Abort
        {
            [DispId(19)]
            
            get;
            [DispId(19)]
            
            [param: In]
            set;
        }

        [DispId(5)]
        string TempFolder
        {
            [DispId(5)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(5)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            
            set;
        }
        [DispId(10)]
        bzEncryptionMethod EncryptionMethod
        {
            [DispId(10)]
            
            get;
            [DispId(10)]
            
            [param: In]
            set;
        }

        /// <summary>
        /// Password crosses as a plain BSTR in both directions, with no special handling in this
        /// binding.
        /// </summary>
        [DispId(12)]
        string Password
        {
            [DispId(12)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(12)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            
            set;
        }
        [DispId(8)]
        bzCompressionMethod CompressionMethod
        {
            [DispId(8)]
            
            get;
            [DispId(8)]
            
            [param: In]
            set;
        }
        /// <summary>
        /// CurrentOperation has no setter, so managed code can only read its bzOperation value.
        /// </summary>
        [DispId(18)]
        bzOperation CurrentOperation
        {
            [DispId(18)]
            
            get;
        }
        /// <summary>
        /// GetDescription returns a BSTR for the pair of a bzValueType and an int value; it does
        /// not report a bzError.
        /// </summary>
        [DispId(29)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetDescription([In] bzValueType bvtType, [In] int lValue);

        /// <summary>
        /// Filters is another read-only interface-typed property, so callers edit the returned
        /// object in place.
        /// </summary>
        [DispId(13)]
        BrateRixFilters Filters
        {
            [DispId(13)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(11)]
        int EncryptionStrength
        {
            [DispId(11)]
            
            get;
            [DispId(11)]
            
            [param: In]
            set;
        }
        [DispId(15)]
        bool PreservePaths
        {
            [DispId(15)]
            
            get;
            [DispId(15)]
            
            [param: In]
            set;
        }
        [DispId(37)]
        bool SfxRequireAdmin
        {
            [DispId(37)]
            
            get;
            [DispId(37)]
            
            [param: In]
            set;
        }

        [DispId(38)]
        string OutputFileName
        {
            [DispId(38)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(38)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            
            set;
        }

        /// <summary>
        /// SplitSize and SplitSizeHigh are separate 32-bit ints under their own DispIds, so each is
        /// read and written on its own.
        /// </summary>
        [DispId(39)]
        int SplitSize
        {
            [DispId(39)]
            
            get;
            [DispId(39)]
            
            [param: In]
            set;
        }

        [DispId(40)]
        int SplitSizeHigh
        {
            [DispId(40)]
            
            get;
            [DispId(40)]
            
            [param: In]
            set;
        }

        [DispId(41)]
        bool SfxUpdateStub
        {
            [DispId(41)]
            
            get;
            [DispId(41)]
            
            [param: In]
            set;
        }

        /// <summary>
        /// The VARIANT is passed by reference in both directions, so the caller supplies an object
        /// slot and reads whatever the call leaves in it, separately from the bzError result.
        /// </summary>
        [DispId(42)]
        bzError GetZipContents([MarshalAs(UnmanagedType.Struct), Out, In] ref object vaZipItems);

        [DispId(43)]
        bzUnicodeMode UnicodeMode
        {
            [DispId(43)]
            
            get;
            [DispId(43)]
            
            [param: In]
            set;
        }
        [DispId(44)]
        bool RestoreSecurityDescriptors
        {
            [DispId(44)]
            
            get;
            [DispId(44)]
            
            [param: In]
            set;
        }
        [DispId(45)]
        bool BackgroundProcessing
        {
            [DispId(45)]
            
            get;
            [DispId(45)]
            
            [param: In]
            set;
        }

        [DispId(46)]
        bzSfxGui SfxGui
        {
            [DispId(46)]
            
            get;
            [DispId(46)]
            
            [param: In]
            set;
        }

        [DispId(47)]
        string SfxDefaultPassword
        {
            [DispId(47)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(47)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            
            set;
        }

        [DispId(48)]
        bzSfxExistingFileBehavior SfxExistingFileBehavior
        {
            [DispId(48)]
            
            get;
            [DispId(48)]
            
            [param: In]
            set;
        }

        /// <summary>
        /// ZipOpenedFiles is the last slot in this interface, so any member added after it takes
        /// the next position.
        /// </summary>
        [DispId(49)]
        bool ZipOpenedFiles
        {
            [DispId(49)]
            
            get;
            [DispId(49)]
            
            [param: In]
            set;
        }
	}
}
