/*
 * Declares how .NET code calls into an unmanaged COM object. Every member is marked InternalCall
 * and has no body, so the runtime forwards each call to the native object. Strings cross the
 * boundary as BSTRs. Many arguments are passed as [In, Out] ref, so the native side may write back
 * into the caller's variable. Plain properties, get_/set_ accessor methods and ordinary methods
 * are mixed together. GetMediaTOC returns a string of the same type and parameter name that
 * CalMediaID, CalAlbumlength, CalTracklength, LookupMediaByToc and ReviseMediaEntry take as
 * MediaTOC.
 */
namespace FREEDBControl
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid is the interface ID the runtime asks the native object for. With ComImport and no
    /// InterfaceType attribute, the interface is treated as dual, and calls go through vtable slots
    /// in declaration order. Adding, removing or reordering any member shifts every later slot and
    /// sends calls to the wrong native method.
    /// </summary>
    [Guid("BEDED2CC-37FA-46D6-8BC3-6A8E4B6F00AA")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComConversionLoss]
    [ComImport]
    public interface uFREEDB___v2
    {
        /// <summary>
        /// This is a getter-only property. The BSTR the native side returns is converted to a .NET
        /// string, and the marshaler frees the native buffer.
        /// </summary>
        [DispId(0x68030043)]
        string GetMediaID { [DispId(0x68030043), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x68030042)]
        string GetArtistName { [DispId(0x68030042), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x68030041)]
        string GetAlbumName { [DispId(0x68030041), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x68030040)]
        string GetAlbumCategory { [DispId(0x68030040), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x6803003F)]
        string GetAlbumGenre { [DispId(0x6803003F), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// GetAlbumLength and GetAlbumTracks return 32-bit ints, which need no marshaling
        /// attribute.
        /// </summary>
        [DispId(0x6803003E)]
        int GetAlbumLength { [DispId(0x6803003E), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0x6803003D)]
        int GetAlbumTracks { [DispId(0x6803003D), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0x6803003C)]
        string GetAlbumNotes { [DispId(0x6803003C), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x6803003B)]
        string GetAlbumYear { [DispId(0x6803003B), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// A get_ method with SpecialName and a parameter acts as an indexed accessor, which C#
        /// cannot declare, so callers call it as a method. Because idx is [In, Out] ref, the callee
        /// may overwrite the caller's variable, so pass a copy if the index must stay unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x6803003A)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_GetTrackName([In, Out] ref short idx);
        /// <summary>
        /// The result is a 16-bit short, so only -32768 to 32767 can come back; a value such as
        /// 40000 cannot be represented.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x68030039)]
        short get_GetTrackTime([In, Out] ref short idx);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName, DispId(0x68030038)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_GetServer([In, Out] ref short idx);
        /// <summary>
        /// MediaTOC is [In] only and passed by value, so, unlike the idx members, nothing is
        /// written back to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName, DispId(0x68030037)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CalMediaID([In, MarshalAs(UnmanagedType.BStr)] string MediaTOC);
        [DispId(0x68030036)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        int get_CalAlbumlength([In, MarshalAs(UnmanagedType.BStr)] string MediaTOC);
        [DispId(0x68030035)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CalTracklength([In, MarshalAs(UnmanagedType.BStr)] string MediaTOC);
        /// <summary>
        /// Only a setter is declared, so this value cannot be read back through this interface. By
        /// default a bool here marshals as a COM VARIANT_BOOL, where true crosses as -1.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030034)]
        void set_UseFirstMatch([In, Out] ref bool p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030033)]
        void set_AllowSubmission([In, Out] ref bool p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030032)]
        void set_QueryLocalDatabase([In, Out] ref bool p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030031)]
        void set_PopUpLocTop([In, Out] ref int p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030030)]
        void set_PopUpLocLeft([In, Out] ref int p0);
        /// <summary>
        /// get_AppName and set_AppName share one DispId, which makes them a single read-write
        /// property; the other get_/set_ pairs below follow the same pattern.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803002F)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AppName();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803002F)]
        void set_AppName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803002E)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AppVersion();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803002E)]
        void set_AppVersion([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803002D)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CDDBServer();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803002D)]
        void set_CDDBServer([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        /// <summary>
        /// The property type uCDDBIfc is passed through as declared; the setter takes it by ref
        /// like the other setters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803002C)]
        uCDDBIfc get_CDDBInterface();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803002C)]
        void set_CDDBInterface([In, Out] ref uCDDBIfc p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803002B)]
        uCDDBMode get_CDDBMode();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803002B)]
        void set_CDDBMode([In, Out] ref uCDDBMode p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803002A)]
        uCDDBLang get_CDDBLanguage();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803002A)]
        void set_CDDBLanguage([In, Out] ref uCDDBLang p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030029)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_EmailAddress();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030029)]
        void set_EmailAddress([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030028)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CDDBFilePath();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030028)]
        void set_CDDBFilePath([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        /// <summary>
        /// Seconds is a ref short, so a literal cannot be passed; the caller needs a local
        /// variable, for example short s = 125 passed as ref s.
        /// </summary>
        [DispId(0x60030044), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string SecondsToTimeString([In, Out] ref short Seconds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030045)]
        short GetServerSites();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030046)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetMediaTOC([In, MarshalAs(UnmanagedType.BStr)] string DriveLetter);
        /// <summary>
        /// LookupMediaByToc and ReviseMediaEntry have identical signatures. If the two were swapped
        /// in declaration order, the code would still compile but each would call the other's
        /// native slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030047)]
        uCDDBMatchCode LookupMediaByToc([In, MarshalAs(UnmanagedType.BStr)] string MediaTOC);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030048)]
        uCDDBMatchCode ReviseMediaEntry([In, MarshalAs(UnmanagedType.BStr)] string MediaTOC);
        /// <summary>
        /// ErrNo is a plain [In] int, so a literal error number can be passed directly.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030051)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ErrDesc([In] int ErrNo);
        [DispId(0x60030052), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetMediaInfo([In, MarshalAs(UnmanagedType.BStr)] string DriveLetter);
        /// <summary>
        /// get_GetTrackNotes sits after members that follow it in DispId order. Keep it in this
        /// position, because its vtable slot depends on declaration order, not on its DispId.
        /// </summary>
        [DispId(0x68030053)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        string get_GetTrackNotes([In, Out] ref short idx);
        /// <summary>
        /// GetCdRoms takes no argument and returns all of its result as one string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030054)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetCdRoms();
        /// <summary>
        /// These last two getter-only properties must stay at the end so the earlier slots keep
        /// their positions.
        /// </summary>
        [DispId(0x68030056)]
        string GetAlbumRevision { [DispId(0x68030056), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x68030055)]
        string GetCdText { [DispId(0x68030055), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
    }
}
