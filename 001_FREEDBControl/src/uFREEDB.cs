// The coclass and event interfaces of the FREEDB control's type library, which the interop files name.
namespace FREEDBControl
{
    using System.Runtime.InteropServices;

    [ComImport, Guid("80306255-B21B-4BB7-8A24-C97F8515F15B"), CoClass(typeof(uFREEDBClass))]
    public interface uFREEDB : _uFREEDB, __uFREEDB_Event
    {
    }

    [ComVisible(false), ComEventInterface(typeof(__uFREEDB), typeof(__uFREEDB_EventProvider))]
    public interface __uFREEDB_Event
    {
        event __uFREEDB_ProtocolErrorEventHandler ProtocolError;
    }

    internal sealed partial class __uFREEDB_EventProvider
    {
        event __uFREEDB_ProtocolErrorEventHandler __uFREEDB_Event.ProtocolError { add { add_ProtocolError(value); } remove { remove_ProtocolError(value); } }

        // Dispose calls this: every sink still advised is detached and the connection point released.
        private void Finalize()
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null) return;
                foreach (__uFREEDB_SinkHelper helper in this.m_aEventSinkHelpers)
                    this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                this.m_ConnectionPoint = null;
                this.m_aEventSinkHelpers = null;
            }
        }
    }
}
