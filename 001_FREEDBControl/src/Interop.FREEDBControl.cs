/*
 * Lets .NET code subscribe delegates to a COM component's ProtocolError event, and declares the
 * component's dispatch interfaces and enums. On the first subscription the event provider finds
 * the connection point on the wrapped object. It then advises one new sink helper per delegate and
 * keeps the helpers, with their cookies, in a list. When the component fires ProtocolError, each
 * sink forwards the number and message to its own delegate. Removing the last delegate releases
 * the connection point and clears the list, so the next subscription starts again through Init.
 */
namespace FREEDBControl
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Threading;

    /// <summary>
    /// Sink object handed to the connection point; with ClassInterfaceType.None, COM reaches it
    /// only through the __uFREEDB dispatch interface it implements.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden), ClassInterface(ClassInterfaceType.None)]
    public sealed class __uFREEDB_SinkHelper : __uFREEDB
    {
        /// <summary>
        /// Delegate this sink forwards to; add_ProtocolError creates one helper per subscribed
        /// delegate.
        /// </summary>
        public __uFREEDB_ProtocolErrorEventHandler m_ProtocolErrorDelegate;
        /// <summary>
        /// Cookie returned by Advise; remove_ProtocolError passes it to Unadvise to disconnect
        /// exactly this sink and no other.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Starts unconnected, with cookie 0 and no delegate, until add_ProtocolError fills both
        /// after Advise succeeds.
        /// </summary>
        internal __uFREEDB_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ProtocolErrorDelegate = null;
        }

        /// <summary>
        /// Invoked by the component through dispatch. A null delegate makes the call a no-op, which
        /// also covers an event arriving between Advise and the delegate assignment in
        /// add_ProtocolError.
        /// </summary>
        public void ProtocolError(int number, string message)
        {
            if (this.m_ProtocolErrorDelegate != null)
            {
                this.m_ProtocolErrorDelegate(number, message);
            }
        }
    }

    /// <summary>
    /// Subscriber signature for ProtocolError; the message arrives marshaled from a BSTR.
    /// </summary>
    [ComVisible(false)]
    public delegate void __uFREEDB_ProtocolErrorEventHandler([In] int Number, [MarshalAs(UnmanagedType.BStr), In] string Message);

    /// <summary>
    /// Outgoing event interface the component calls on connected sinks; it is dispatch-only, so the
    /// call is routed through IDispatch by DispId 1.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("B02D851C-8853-4458-8BFA-80F2481AAF3C"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface __uFREEDB
    {
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ProtocolError([In] int Number, [In, MarshalAs(UnmanagedType.BStr)] string Message);
    }

    internal sealed partial class __uFREEDB_EventProvider : __uFREEDB_Event, IDisposable
    {
        /// <summary>
        /// Wrapped object cast once in the constructor; the cast throws InvalidCastException if the
        /// object does not implement IConnectionPointContainer.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Null until the first subscription, and null again after the last subscriber is removed.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Helpers in subscription order; it is created and cleared together with
        /// m_ConnectionPoint, so both are null or both are set.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;

        public __uFREEDB_EventProvider(object RCWObject)
        {
            this.m_ConnectionPointContainer = (IConnectionPointContainer) RCWObject;
        }

        /// <summary>
        /// Locks on the provider so concurrent add and remove calls cannot race over Init, the
        /// list, or the connection point.
        /// </summary>
        public void add_ProtocolError(__uFREEDB_ProtocolErrorEventHandler _Delegate)
        {
            Monitor.Enter(this);
            try
            {
                // The connection point is looked up only on first use, or again after a removal
                // has released it.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __uFREEDB_SinkHelper helper = new __uFREEDB_SinkHelper();
                int pdwCookie = 0;
                // If Advise throws, the helper is never added to the list and the lock is still
                // released by the finally block.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_ProtocolErrorDelegate = _Delegate;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Calls the finalizer directly, then suppresses finalization so the same cleanup does not
        /// run a second time on the finalizer thread.
        /// </summary>
        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Finds the connection point for the event interface given by the byte-built Guid and
        /// starts a fresh helper list. It is only reached under the lock while m_ConnectionPoint is
        /// null.
        /// </summary>
        private void Init()
        {
            IConnectionPoint point = null;
            Guid guid = new Guid(new byte[] { 
                0x1c, 0x85, 0x2d, 0xb0, 0x53, 0x88, 0x58, 0x44, 0x8b, 0xfa, 0x80, 0xf2, 0x48, 0x1a, 0xaf, 60
             });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref guid, out point);
            this.m_ConnectionPoint = point;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Removing a delegate that was never added, or removing after all subscribers are gone,
        /// leaves everything unchanged.
        /// </summary>
        public void remove_ProtocolError(__uFREEDB_ProtocolErrorEventHandler _Delegate)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    // The count is captured before any removal; the loop breaks right after
                    // RemoveAt, so shifted indexes never matter.
                    for (int i = 0; i < count; i++)
                    {
                        __uFREEDB_SinkHelper helper = (__uFREEDB_SinkHelper) this.m_aEventSinkHelpers[i];
                        // Delegate Equals compares target and method. Only the first match is
                        // removed, so a delegate added twice needs two removals.
                        if ((helper.m_ProtocolErrorDelegate != null) && helper.m_ProtocolErrorDelegate.Equals(_Delegate))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // The count is the size before removal. With helpers A and B, removing
                            // A sees count 2 and keeps the connection point; removing B then sees
                            // count 1 and releases it.
                            if (count <= 1)
                            {
                                // Releases the runtime callable wrapper for the connection point;
                                // the next add_ProtocolError calls Init to obtain it again.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    /// <summary>
    /// Main dual interface of the component. Each get_/set_ pair that shares a DispId forms one COM
    /// property, and setters take their value by ref as the type library declares it.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("80306255-B21B-4BB7-8A24-C97F8515F15B"), ComConversionLoss]
    public interface _uFREEDB
    {
        /// <summary>
        /// Indexed property getters like this one take the index by ref, so callers must pass a
        /// short variable, not a literal.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x68030039)]
        short get_GetTrackTime([In, Out] ref short idx);
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x68030038)]
        string get_GetServer([In, Out] ref short idx);
        [return: MarshalAs(UnmanagedType.BStr)]
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x68030037)]
        string get_CalMediaID([In, MarshalAs(UnmanagedType.BStr)] string MediaTOC);
        [DispId(0x68030036), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        int get_CalAlbumlength([In, MarshalAs(UnmanagedType.BStr)] string MediaTOC);
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x68030035), SpecialName]
        string get_CalTracklength([In, MarshalAs(UnmanagedType.BStr)] string MediaTOC);
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6803002f), SpecialName]
        string get_AppName();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x6803002f)]
        void set_AppName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x6803002e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        string get_AppVersion();
        [DispId(0x6803002e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        void set_AppVersion([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [DispId(0x6803002d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CDDBServer();
        [DispId(0x6803002d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        void set_CDDBServer([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6803002c), SpecialName]
        uCDDBIfc get_CDDBInterface();
        [DispId(0x6803002c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        void set_CDDBInterface([In, Out] ref uCDDBIfc p0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6803002b), SpecialName]
        uCDDBMode get_CDDBMode();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x6803002b)]
        void set_CDDBMode([In, Out] ref uCDDBMode p0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x6803002a)]
        uCDDBLang get_CDDBLanguage();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6803002a), SpecialName]
        void set_CDDBLanguage([In, Out] ref uCDDBLang p0);
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x68030029), SpecialName]
        string get_EmailAddress();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x68030029), SpecialName]
        void set_EmailAddress([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x68030028), SpecialName]
        string get_CDDBFilePath();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x68030028)]
        void set_CDDBFilePath([MarshalAs(UnmanagedType.BStr), In, Out] ref string p0);
        /// <summary>
        /// Seconds is passed by ref as well, so the caller supplies a short variable.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x60030044), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string SecondsToTimeString([In, Out] ref short Seconds);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030045)]
        short GetServerSites();
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030046)]
        string GetMediaTOC([In, MarshalAs(UnmanagedType.BStr)] string DriveLetter);
        /// <summary>
        /// The result is reported as a uCDDBMatchCode value, as is ReviseMediaEntry's.
        /// </summary>
        [DispId(0x60030047), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        uCDDBMatchCode LookupMediaByToc([In, MarshalAs(UnmanagedType.BStr)] string MediaTOC);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030048)]
        uCDDBMatchCode ReviseMediaEntry([MarshalAs(UnmanagedType.BStr), In] string MediaTOC);
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030051)]
        string ErrDesc([In] int ErrNo);
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030052)]
        string GetMediaInfo([MarshalAs(UnmanagedType.BStr), In] string DriveLetter);
        [return: MarshalAs(UnmanagedType.BStr)]
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x68030053)]
        string get_GetTrackNotes([In, Out] ref short idx);
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x60030054), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetCdRoms();
    }

    /// <summary>
    /// Values are assigned explicitly and not in declaration order; SPTI is 1 though it is listed
    /// last, so conversions must go by value, never by position.
    /// </summary>
    [Guid("BF6B0929-CACC-40DD-AAEC-FE23DCC97450")]
    public enum uCDDBIfc
    {
        AUTO = 0,
        ASPI = 2,
        MCI = 3,
        SPTI = 1
    }

    /// <summary>
    /// Values are explicit, as in uCDDBIfc: GERMAN is 1 and FRENCH is 2, despite the listing order.
    /// </summary>
    [Guid("A4F8070C-471D-4894-A60B-86467EED62E3")]
    public enum uCDDBLang
    {
        ENGLISH = 0,
        FRENCH = 2,
        GERMAN = 1
    }

    /// <summary>
    /// Return type of LookupMediaByToc and ReviseMediaEntry, which distinguishes no match, several
    /// matches and an exact match.
    /// </summary>
    [Guid("27991B4D-A39E-42D0-95A2-E54D679088DB")]
    public enum uCDDBMatchCode
	{
		MATCH_NONE = 0,
		MATCH_MULTIPLE = 1,
		MATCH_EXACT = 2
	}

    /// <summary>
    /// Value type of the CDDBMode property, exchanged through get_CDDBMode and set_CDDBMode.
    /// </summary>
    [Guid("2A17C68C-15B7-49BD-BBAC-75E1E87C11CE")]
    public enum uCDDBMode
	{
		TEST = 0,
		SUBMIT = 1
	}
}
