/*
 * Declares a managed class for a COM control that reads CD tables of contents and works with album
 * and track data against a CDDB-style server. None of its members has a body: the runtime routes
 * each extern call to the COM object's member with the matching DispId, and it converts strings to
 * and from BSTR. GetMediaTOC and GetMediaInfo take a drive letter, and LookupMediaByToc,
 * ReviseMediaEntry and the Cal getters each take a MediaTOC string. Settings such as server, mode,
 * language, email and file path are held by the COM object between calls. The control reports
 * protocol errors through the ProtocolError event rather than through return values.
 */
namespace FREEDBControl
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// Because the class is ComImport, constructing it makes the runtime create the COM object
    /// registered under this GUID. ClassInterfaceType.None stops .NET from generating a class
    /// interface of its own. The ComSourceInterfaces string names the event interface that the
    /// runtime connects to when a handler subscribes to ProtocolError.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FControl)]
    [Guid("65491D72-FB4A-47CC-91BE-9C354E69BF28")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("FREEDBControl.__uFREEDB\0\0")]
    [ComImport]
    public class uFREEDBClass : _uFREEDB, uFREEDB, __uFREEDB_Event
    {
        /// <summary>
        /// idx is passed by reference, so callers must pass a variable, not a literal, and the
        /// control may write a changed value back into it. The same holds for the other short idx
        /// getters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x68030039)]
        public virtual extern short get_GetTrackTime([In, Out] ref short idx);
        [DispId(0x68030038)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_GetServer([In, Out] ref short idx);
        /// <summary>
        /// MediaTOC is an input only and is not copied back. The result comes back as a BSTR
        /// converted to a .NET string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x68030037)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CalMediaID([MarshalAs(UnmanagedType.BStr), In] string MediaTOC);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x68030036)]
        public virtual extern int get_CalAlbumlength([MarshalAs(UnmanagedType.BStr), In] string MediaTOC);
        [DispId(0x68030035)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern string get_CalTracklength([MarshalAs(UnmanagedType.BStr), In] string MediaTOC);
        /// <summary>
        /// get_AppName and set_AppName share this DispId, so COM sees them as one read/write
        /// property. The same pairing holds for each getter and setter below that shares a DispId.
        /// </summary>
        [DispId(0x6803002F)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern string get_AppName();
        /// <summary>
        /// The new value is passed by reference with In and Out marshalling, so after the call the
        /// caller's variable holds whatever string the control hands back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x6803002F)]
        public virtual extern void set_AppName([MarshalAs(UnmanagedType.BStr), In, Out] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x6803002E)]
        public virtual extern string get_AppVersion();
        [DispId(0x6803002E)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_AppVersion([MarshalAs(UnmanagedType.BStr), In, Out] ref string p0);
        [DispId(0x6803002D)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern string get_CDDBServer();
        [DispId(0x6803002D)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CDDBServer([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        /// <summary>
        /// CDDBInterface, CDDBMode and CDDBLanguage carry enum types instead of strings. Their
        /// setters also take the value by reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x6803002C)]
        public virtual extern uCDDBIfc get_CDDBInterface();
        [DispId(0x6803002C)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CDDBInterface([In, Out] ref uCDDBIfc p0);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x6803002B)]
        public virtual extern uCDDBMode get_CDDBMode();
        [DispId(0x6803002B)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CDDBMode([In, Out] ref uCDDBMode p0);
        [DispId(0x6803002A)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern uCDDBLang get_CDDBLanguage();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x6803002A)]
        public virtual extern void set_CDDBLanguage([In, Out] ref uCDDBLang p0);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x68030029)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_EmailAddress();
        [DispId(0x68030029)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_EmailAddress([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x68030028)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CDDBFilePath();
        [DispId(0x68030028)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CDDBFilePath([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        /// <summary>
        /// Seconds is a short, so the largest value it can hold is 32767. It is passed by reference
        /// like the idx parameters.
        /// </summary>
        [DispId(0x60030044)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern string SecondsToTimeString([Out, In] ref short Seconds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030045)]
        public virtual extern short GetServerSites();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x60030046)]
        public virtual extern string GetMediaTOC([MarshalAs(UnmanagedType.BStr), In] string DriveLetter);
        /// <summary>
        /// Lookups and revisions return a uCDDBMatchCode enum value instead of text, so callers
        /// branch on that code.
        /// </summary>
        [DispId(0x60030047)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern uCDDBMatchCode LookupMediaByToc([MarshalAs(UnmanagedType.BStr), In] string MediaTOC);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030048)]
        public virtual extern uCDDBMatchCode ReviseMediaEntry([MarshalAs(UnmanagedType.BStr), In] string MediaTOC);
        /// <summary>
        /// ErrNo is a plain int passed by value, unlike the short index parameters, which are
        /// passed by reference.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x60030051)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern string ErrDesc([In] int ErrNo);
        [DispId(0x60030052)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetMediaInfo([MarshalAs(UnmanagedType.BStr), In] string DriveLetter);
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x68030053)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern string get_GetTrackNotes([In, Out] ref short idx);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030054)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetCdRoms();
        /// <summary>
        /// Adding or removing a handler attaches to or detaches from the COM event source named on
        /// the class. The delegate type __uFREEDB_ProtocolErrorEventHandler sets the shape each
        /// handler must have.
        /// </summary>
        public virtual extern event __uFREEDB_ProtocolErrorEventHandler ProtocolError;
    }
}
