/*
 * Declares a COM interface through which managed code calls an existing unmanaged component, with
 * strings marshalled as BSTRs. Every member is marked InternalCall and has no managed body, so the
 * runtime routes each call to the COM object. Callers get an object implementing the interface
 * through COM. They read text and integer values through read-only properties and get_ methods,
 * configure it through setter-only properties and set_ methods, and call methods such as
 * GetMediaTOC and LookupMediaByToc that take and return strings and match codes. The interface
 * holds no state of its own.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace FREEDBControl
{
	/// <summary>
	/// ComImport with this Guid binds the declaration to the registered COM interface, so the Guid
	/// must stay as it is. Calls use slots in the order the members are declared here, so members
	/// must not be reordered, removed or inserted between others.
	/// </summary>
	[TypeLibType((short)16)]
	[ComConversionLoss]
	[Guid("4B906374-CF07-4DE8-825F-9D9643975F6D")]
	[ComImport]
	public interface uFREEDB___v0
	{
		/// <summary>
		/// Each DispId must equal the identifier the component gives the member, because late-bound
		/// calls find members by these numbers.
		/// </summary>
		[DispId(1745027139)]
		string GetMediaID
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027138)]
		string GetArtistName
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027137)]
		string GetAlbumName
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027136)]
		string GetAlbumCategory
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027135)]
		string GetAlbumGenre
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027134)]
		int GetAlbumLength
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}

		[DispId(1745027133)]
		int GetAlbumTracks
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}

		[DispId(1745027132)]
		string GetAlbumNotes
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027131)]
		string GetAlbumYear
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// IndexerName makes this indexer appear to COM as the property GetTrackName, so C# callers
		/// write obj[idx] with a short index and the call reaches get_GetTrackName.
		/// </summary>
		[IndexerName("GetTrackName")]
		[DispId(1745027130)]
		string this[[In][Out] short idx]
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// The index is passed by ref with In and Out, so the component may write back to it, and
		/// callers must pass a variable rather than a constant.
		/// </summary>
		[DispId(1745027129)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		short get_GetTrackTime([In][Out] ref short idx);

		[DispId(1745027128)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_GetServer([In][Out] ref short idx);

		/// <summary>
		/// C# cannot consume named properties that take arguments, so these string-parameter
		/// getters appear as plain get_ methods.
		/// </summary>
		[DispId(1745027127)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_CalMediaID([MarshalAs(UnmanagedType.BStr)][In] string MediaTOC);

		[DispId(1745027126)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int get_CalAlbumlength([MarshalAs(UnmanagedType.BStr)][In] string MediaTOC);

		[DispId(1745027125)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_CalTracklength([MarshalAs(UnmanagedType.BStr)][In] string MediaTOC);

		/// <summary>
		/// Only a setter is declared, so this value can be written from managed code but never read
		/// back through this interface.
		/// </summary>
		[DispId(1745027124)]
		bool UseFirstMatch
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			[param: Out]
			[DispId(1745027124)]
			set;
		}

		[DispId(1745027123)]
		bool AllowSubmission
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			[param: Out]
			[DispId(1745027123)]
			set;
		}

		[DispId(1745027122)]
		bool QueryLocalDatabase
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			[param: Out]
			[DispId(1745027122)]
			set;
		}

		[DispId(1745027121)]
		int PopUpLocTop
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			[param: Out]
			[DispId(1745027121)]
			set;
		}

		[DispId(1745027120)]
		int PopUpLocLeft
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			[param: Out]
			[DispId(1745027120)]
			set;
		}

		/// <summary>
		/// AppName is split into get_AppName and set_AppName sharing one DispId, which is how COM
		/// pairs the two accessors of one property. The setter takes its string by ref.
		/// </summary>
		[DispId(1745027119)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_AppName();

		[DispId(1745027119)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void set_AppName([MarshalAs(UnmanagedType.BStr)][In][Out] ref string p0);

		[DispId(1745027118)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_AppVersion();

		[DispId(1745027118)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void set_AppVersion([MarshalAs(UnmanagedType.BStr)][In][Out] ref string p0);

		[DispId(1745027117)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_CDDBServer();

		[DispId(1745027117)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void set_CDDBServer([MarshalAs(UnmanagedType.BStr)][In][Out] ref string p0);

		/// <summary>
		/// The setters in the CDDBInterface, CDDBMode and CDDBLanguage pairs take their uCDDBIfc,
		/// uCDDBMode and uCDDBLang values by ref, so callers need a local variable holding the
		/// value.
		/// </summary>
		[DispId(1745027116)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		uCDDBIfc get_CDDBInterface();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1745027116)]
		void set_CDDBInterface([In][Out] ref uCDDBIfc p0);

		[DispId(1745027115)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		uCDDBMode get_CDDBMode();

		[DispId(1745027115)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void set_CDDBMode([In][Out] ref uCDDBMode p0);

		[DispId(1745027114)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		uCDDBLang get_CDDBLanguage();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1745027114)]
		void set_CDDBLanguage([In][Out] ref uCDDBLang p0);

		[DispId(1745027113)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_EmailAddress();

		[DispId(1745027113)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void set_EmailAddress([MarshalAs(UnmanagedType.BStr)][In][Out] ref string p0);

		[DispId(1745027112)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_CDDBFilePath();

		[DispId(1745027112)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void set_CDDBFilePath([MarshalAs(UnmanagedType.BStr)][In][Out] ref string p0);

		/// <summary>
		/// Seconds is a ref short, so only values up to 32767 can be passed, which is about 9 hours
		/// 6 minutes.
		/// </summary>
		[DispId(1610809412)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string SecondsToTimeString([In][Out] ref short Seconds);

		[DispId(1610809413)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		short GetServerSites();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809414)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetMediaTOC([MarshalAs(UnmanagedType.BStr)][In] string DriveLetter);

		/// <summary>
		/// GetMediaTOC returns a BSTR string, and this method and ReviseMediaEntry take a string
		/// named MediaTOC. A TOC string read for a drive can therefore be passed on directly, and
		/// the outcome comes back as a uCDDBMatchCode.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809415)]
		uCDDBMatchCode LookupMediaByToc([MarshalAs(UnmanagedType.BStr)][In] string MediaTOC);

		[DispId(1610809416)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		uCDDBMatchCode ReviseMediaEntry([MarshalAs(UnmanagedType.BStr)][In] string MediaTOC);

		/// <summary>
		/// ErrNo is passed by value with In only, unlike the short index parameters, so a literal
		/// can be passed.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809425)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string ErrDesc([In] int ErrNo);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809426)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetMediaInfo([MarshalAs(UnmanagedType.BStr)][In] string DriveLetter);

		/// <summary>
		/// Like get_GetTrackTime, this method takes the track index as a ref short.
		/// </summary>
		[DispId(1745027155)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_GetTrackNotes([In][Out] ref short idx);

		[DispId(1610809428)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetCdRoms();

		/// <summary>
		/// Here DispId appears on both the property and its getter, and both give the same
		/// identifier.
		/// </summary>
		[DispId(1745027158)]
		string GetAlbumRevision
		{
			[DispId(1745027158)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027157)]
		string GetCdText
		{
			[DispId(1745027157)]
			[return: MarshalAs(UnmanagedType.BStr)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}
	}
}
