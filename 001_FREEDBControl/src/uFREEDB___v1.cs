/*
 * Declares a dual COM interface that .NET code uses to read disc and album values, set options and
 * call lookup routines on a native COM object. Every member is implemented by the runtime's
 * interop layer, which forwards each call to the native object and marshals strings as BSTRs.
 * Read-only properties return single string or int values. The get_ and set_ methods carry indexed
 * reads and property writes that C# cannot express as plain properties. GetMediaTOC returns a
 * string of the same type that several members take as MediaTOC, so a caller can pass one into the
 * others, but the interface itself imposes no call order.
 */
#pragma warning disable CS1591

namespace FREEDBControl
{
    /// <summary>
    /// Because the interface is a COM import, calls through it go to the native object's vtable
    /// slots in the order the members appear here. Reordering, inserting or removing a member
    /// shifts every later slot and sends calls to the wrong native routine. The GUID must match the
    /// interface ID the COM object answers to in QueryInterface, or casting the wrapper to this
    /// interface fails with InvalidCastException.
    /// </summary>
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute((short)0x10)]
    [global::System.Runtime.InteropServices.ComConversionLossAttribute]
    [global::System.Runtime.InteropServices.ComImportAttribute]
    [global::System.Runtime.InteropServices.GuidAttribute("33897E54-68CD-4B35-8CA3-6AD9F7799172")]
    public interface uFREEDB___v1
    {
        /// <summary>
        /// Each property in this group has only a getter, so .NET code cannot assign it. The value
        /// comes back as a BSTR that the marshaler converts into a managed string and then frees. A
        /// failing HRESULT from the native call is raised as an exception instead of returning a
        /// value.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030043)]
        string GetMediaID { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)][global::System.Runtime.InteropServices.DispIdAttribute(0x68030043)][return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; }

        /// <summary>
        /// The same DispId appears on the property and on its getter, and late-bound callers using
        /// IDispatch rely on it to reach this member. DispIds across the interface must stay
        /// distinct, except where a getter and a setter form one property.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030042)]
        string GetArtistName { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)][global::System.Runtime.InteropServices.DispIdAttribute(0x68030042)][return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; }

        /// <summary>
        /// Returns whatever the native object currently holds. Nothing in the interface ties this
        /// value to an earlier call, so any call order the native side needs is not checked here.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030041)]
        string GetAlbumName { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)][global::System.Runtime.InteropServices.DispIdAttribute(0x68030041)][return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; }

        /// <summary>
        /// GetAlbumCategory and GetAlbumGenre have separate DispIds and separate vtable slots, so
        /// they are two distinct native members even though both return strings.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030040)]
        string GetAlbumCategory { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)][global::System.Runtime.InteropServices.DispIdAttribute(0x68030040)][return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; }

        [global::System.Runtime.InteropServices.DispIdAttribute(0x6803003F)]
        string GetAlbumGenre { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)][global::System.Runtime.InteropServices.DispIdAttribute(0x6803003F)][return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; }

        /// <summary>
        /// Returns a 32-bit int with no MarshalAs attribute, so it crosses as a plain 4-byte
        /// integer. Nothing here fixes the unit of the value.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(0x6803003E)]
        int GetAlbumLength { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)][global::System.Runtime.InteropServices.DispIdAttribute(0x6803003E)] get; }

        /// <summary>
        /// The count is an int, but the indexed track getters below take a short index. Positions
        /// above 32767 therefore cannot be requested through them, even if this count were larger.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(0x6803003D)]
        int GetAlbumTracks { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)][global::System.Runtime.InteropServices.DispIdAttribute(0x6803003D)] get; }

        /// <summary>
        /// A null BSTR from the native side arrives as a null managed string, not an empty one, so
        /// callers should check for null.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(0x6803003C)]
        string GetAlbumNotes { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)][global::System.Runtime.InteropServices.DispIdAttribute(0x6803003C)][return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; }

        /// <summary>
        /// The year comes back as a string, not a number. Callers that need arithmetic must parse
        /// it and handle text that is not numeric.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(0x6803003B)]
        string GetAlbumYear { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)][global::System.Runtime.InteropServices.DispIdAttribute(0x6803003B)][return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; }

        /// <summary>
        /// The get_ methods with a parameter are indexed property getters. C# cannot declare named
        /// indexed properties, so they appear as methods marked SpecialName and are called
        /// directly, as in get_GetTrackName(ref i). The index travels In and Out by reference, so
        /// the caller must pass a short variable rather than a literal, and the native side may
        /// write a changed value back into it.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x6803003A)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_GetTrackName([global::System.Runtime.InteropServices.InAttribute][global::System.Runtime.InteropServices.OutAttribute] ref short idx);

        /// <summary>
        /// Returns a 16-bit value, so results range from -32768 to 32767. The interface does not
        /// fix whether the index starts at 0 or 1. SecondsToTimeString takes a short too, so this
        /// result can be passed to it without a cast.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030039)]
        short get_GetTrackTime([global::System.Runtime.InteropServices.InAttribute][global::System.Runtime.InteropServices.OutAttribute] ref short idx);

        /// <summary>
        /// Uses the same by-reference short index as the track getters. GetServerSites also returns
        /// a short, so its result fits this parameter without a cast.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030038)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_GetServer([global::System.Runtime.InteropServices.InAttribute][global::System.Runtime.InteropServices.OutAttribute] ref short idx);

        /// <summary>
        /// The Cal getters take the MediaTOC string by value and marked In only, so unlike the ref
        /// parameters nothing is written back to the caller. A null argument crosses as a null
        /// BSTR, and what the native side does with that is not defined here.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030037)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_CalMediaID([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)][global::System.Runtime.InteropServices.InAttribute] string MediaTOC);

        /// <summary>
        /// Returns a plain 32-bit int, the same type as the GetAlbumLength property, so the two
        /// values compare without conversion.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030036)]
        int get_CalAlbumlength([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)][global::System.Runtime.InteropServices.InAttribute] string MediaTOC);

        /// <summary>
        /// For the same kind of MediaTOC input, get_CalAlbumlength yields an int but this getter
        /// yields a string. Callers therefore have to handle the two results differently.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030035)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_CalTracklength([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)][global::System.Runtime.InteropServices.InAttribute] string MediaTOC);

        /// <summary>
        /// A set_ method with no matching get_ is write-only from .NET. With no MarshalAs
        /// attribute, COM interop sends the bool as a VARIANT_BOOL, where true is -1 and false is
        /// 0. It is passed In and Out by reference, so the caller must pass a variable, which the
        /// native side may update.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030034)]
        void set_UseFirstMatch([global::System.Runtime.InteropServices.InAttribute][global::System.Runtime.InteropServices.OutAttribute] ref bool p0);

        /// <summary>
        /// Uses the same by-reference bool pattern as set_UseFirstMatch. Because there is no
        /// getter, .NET code that needs the current setting must keep its own copy of what it last
        /// wrote.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030033)]
        void set_AllowSubmission([global::System.Runtime.InteropServices.InAttribute][global::System.Runtime.InteropServices.OutAttribute] ref bool p0);

        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030032)]
        void set_QueryLocalDatabase([global::System.Runtime.InteropServices.InAttribute][global::System.Runtime.InteropServices.OutAttribute] ref bool p0);

        /// <summary>
        /// Both position setters take 32-bit ints by reference. Setting top and left takes two
        /// separate calls, and the callee may change either variable on return.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030031)]
        void set_PopUpLocTop([global::System.Runtime.InteropServices.InAttribute][global::System.Runtime.InteropServices.OutAttribute] ref int p0);

        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030030)]
        void set_PopUpLocLeft([global::System.Runtime.InteropServices.InAttribute][global::System.Runtime.InteropServices.OutAttribute] ref int p0);

        /// <summary>
        /// get_AppName and set_AppName share one DispId, so late-bound clients see them as a single
        /// read-write property. For vtable callers they are two consecutive slots, and they must
        /// stay in this order.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x6803002F)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_AppName();

        /// <summary>
        /// The string goes by reference as a BSTR. The marshaler builds a BSTR from the managed
        /// string and, after the call, converts whatever the callee left there back into the
        /// caller's variable, so the caller's string may be replaced.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x6803002F)]
        void set_AppName([global::System.Runtime.InteropServices.InAttribute][global::System.Runtime.InteropServices.OutAttribute][global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// This is a read-write pair like AppName, with the getter and setter sharing one DispId
        /// and sitting in adjacent slots.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x6803002E)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_AppVersion();

        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x6803002E)]
        void set_AppVersion([global::System.Runtime.InteropServices.InAttribute][global::System.Runtime.InteropServices.OutAttribute][global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The server string is read and written through a get_ and set_ pair that shares a DispId.
        /// Because the setter takes a ref, pass a local string variable: C# does not allow a
        /// property or a literal there.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x6803002D)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_CDDBServer();

        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x6803002D)]
        void set_CDDBServer([global::System.Runtime.InteropServices.InAttribute][global::System.Runtime.InteropServices.OutAttribute][global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Has no MarshalAs attribute, so how the uCDDBIfc value crosses the COM boundary follows
        /// from that type alone. The setter below takes it by reference, like the other setters.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x6803002C)]
        uCDDBIfc get_CDDBInterface();

        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x6803002C)]
        void set_CDDBInterface([global::System.Runtime.InteropServices.InAttribute][global::System.Runtime.InteropServices.OutAttribute] ref uCDDBIfc p0);

        /// <summary>
        /// uCDDBMode and uCDDBLang follow the same get and set pattern. The interface adds no
        /// check, so any value those types allow is passed straight to the native object.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x6803002B)]
        uCDDBMode get_CDDBMode();

        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x6803002B)]
        void set_CDDBMode([global::System.Runtime.InteropServices.InAttribute][global::System.Runtime.InteropServices.OutAttribute] ref uCDDBMode p0);

        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x6803002A)]
        uCDDBLang get_CDDBLanguage();

        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x6803002A)]
        void set_CDDBLanguage([global::System.Runtime.InteropServices.InAttribute][global::System.Runtime.InteropServices.OutAttribute] ref uCDDBLang p0);

        /// <summary>
        /// A read-write string pair sharing DispId 0x68030029. The setter passes the caller's
        /// string through a by-reference BSTR and may hand back a changed value.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030029)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_EmailAddress();

        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030029)]
        void set_EmailAddress([global::System.Runtime.InteropServices.InAttribute][global::System.Runtime.InteropServices.OutAttribute][global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The path string is passed as given, with no validation in the interface. An empty or
        /// malformed path reaches the native object as written.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030028)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_CDDBFilePath();

        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030028)]
        void set_CDDBFilePath([global::System.Runtime.InteropServices.InAttribute][global::System.Runtime.InteropServices.OutAttribute][global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The methods from here on are ordinary methods, not SpecialName accessors. Seconds is a
        /// by-reference short, so inputs are limited to -32768 through 32767: 3725 fits, but 40000
        /// does not compile without a cast. The call may also rewrite the caller's variable.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x60030044)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string SecondsToTimeString([global::System.Runtime.InteropServices.InAttribute][global::System.Runtime.InteropServices.OutAttribute] ref short Seconds);

        /// <summary>
        /// Returns a short, the same type as the index taken by get_GetServer. The interface does
        /// not say whether valid indexes run from 0 or from 1 up to this value.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x60030045)]
        short GetServerSites();

        /// <summary>
        /// Takes the drive string In only and returns a string. That string has the same type as
        /// the MediaTOC parameter of LookupMediaByToc, ReviseMediaEntry and the Cal getters, so it
        /// can be passed straight to them. Nothing here checks the drive string's format.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x60030046)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetMediaTOC([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)][global::System.Runtime.InteropServices.InAttribute] string DriveLetter);

        /// <summary>
        /// The result is a uCDDBMatchCode value rather than a bool, so callers branch on the
        /// returned code. Separately, a failing HRESULT from the call is raised as an exception, so
        /// both paths need handling.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x60030047)]
        uCDDBMatchCode LookupMediaByToc([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)][global::System.Runtime.InteropServices.InAttribute] string MediaTOC);

        /// <summary>
        /// Takes the same input type and returns the same result type as LookupMediaByToc, so both
        /// can share calling code. Their vtable slots are adjacent and follow declaration order.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x60030048)]
        uCDDBMatchCode ReviseMediaEntry([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)][global::System.Runtime.InteropServices.InAttribute] string MediaTOC);

        /// <summary>
        /// The error number goes in by value and In only, so unlike the ref parameters the call
        /// cannot change the caller's variable.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x60030051)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string ErrDesc([global::System.Runtime.InteropServices.InAttribute] int ErrNo);

        /// <summary>
        /// Takes a drive string as GetMediaTOC does and returns one string. This signature does not
        /// describe any structure inside that string, so callers must parse it themselves.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x60030052)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetMediaInfo([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)][global::System.Runtime.InteropServices.InAttribute] string DriveLetter);

        /// <summary>
        /// This indexed getter sits after the ordinary methods because its vtable slot follows
        /// declaration order, not DispId order. Moving it next to the other track getters would
        /// misroute calls.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030053)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_GetTrackNotes([global::System.Runtime.InteropServices.InAttribute][global::System.Runtime.InteropServices.OutAttribute] ref short idx);

        /// <summary>
        /// Takes no arguments and returns a single string. Any multiple values it carries come
        /// packed into that one string, and the caller must split them.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x60030054)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetCdRoms();

        /// <summary>
        /// The last two properties have DispIds out of sequence with each other. That does not
        /// matter to vtable callers, but late-bound callers depend on the values staying unchanged.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030056)]
        string GetAlbumRevision { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)][global::System.Runtime.InteropServices.DispIdAttribute(0x68030056)][return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; }

        /// <summary>
        /// As with the other string properties, a null BSTR returned here arrives as a null managed
        /// string, so check for null before use.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030055)]
        string GetCdText { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = global::System.Runtime.CompilerServices.MethodCodeType.Runtime)][global::System.Runtime.InteropServices.DispIdAttribute(0x68030055)][return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; }

    }
}
