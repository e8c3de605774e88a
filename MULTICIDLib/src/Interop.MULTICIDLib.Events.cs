namespace MULTICIDLib
{
    // The parts of the caller-ID control's interop that Interop.MULTICIDLib.cs names but does not
    // hold: the coclass interface, the event interface, the coclass's events and the provider's
    // clean-up.
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    /// <summary>
    /// The coclass interface: the dispatch methods of _DMulticid plus the control's events.
    /// </summary>
    [Guid("EA866359-68FF-41CB-948C-C9177BF51154")]
    [CoClass(typeof(MulticidClass))]
    [ComImport]
    public interface Multicid : _DMulticid, _DMulticidEvents_Event
    {
    }

    /// <summary>
    /// The events of _DMulticidEvents as .NET events; the event provider connects them to the
    /// control's connection point.
    /// </summary>
    [ComEventInterface(typeof(_DMulticidEvents), typeof(_DMulticidEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface _DMulticidEvents_Event
    {
        event _DMulticidEvents_displayDbgMessageEventHandler displayDbgMessage;
        event _DMulticidEvents_CidMsgRxEventHandler CidMsgRx;
        event _DMulticidEvents_HookStateChangeEventHandler HookStateChange;
        event _DMulticidEvents_RingEventEventHandler RingEvent;
        event _DMulticidEvents_DialReadyEventHandler DialReady;
        event _DMulticidEvents_DeviceChangeEventHandler DeviceChange;
        event _DMulticidEvents_DialFinishEventHandler DialFinish;
    }

    public partial class MulticidClass
    {
        public virtual extern event _DMulticidEvents_displayDbgMessageEventHandler displayDbgMessage;
        public virtual extern event _DMulticidEvents_CidMsgRxEventHandler CidMsgRx;
        public virtual extern event _DMulticidEvents_HookStateChangeEventHandler HookStateChange;
        public virtual extern event _DMulticidEvents_RingEventEventHandler RingEvent;
        public virtual extern event _DMulticidEvents_DialReadyEventHandler DialReady;
        public virtual extern event _DMulticidEvents_DeviceChangeEventHandler DeviceChange;
        public virtual extern event _DMulticidEvents_DialFinishEventHandler DialFinish;
    }

    internal sealed partial class _DMulticidEvents_EventProvider
    {
        /// <summary>
        /// Unadvises every helper still listed and releases the connection point, as the last
        /// remove of an event does. Dispose calls it; errors from a control already gone are
        /// ignored.
        /// </summary>
        public void Finalize()
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint != null)
                {
                    if (m_aEventSinkHelpers != null)
                    {
                        foreach (_DMulticidEvents_SinkHelper sinkHelper in m_aEventSinkHelpers)
                        {
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        }
                        m_aEventSinkHelpers = null;
                    }
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
    }
}
