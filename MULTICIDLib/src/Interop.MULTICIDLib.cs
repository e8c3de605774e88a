/*
 * Declares the managed view of a COM control: MulticidClass and _DMulticid route five calls by
 * dispatch id to the native object, and _DMulticidEvents lists the seven callbacks that object
 * raises. Events reach managed code through _DMulticidEvents_EventProvider. The first handler
 * added for any event makes it ask the container for a connection point. Every add then creates a
 * new _DMulticidEvents_SinkHelper, registers it with Advise and keeps it together with its cookie.
 * Callbacks the source makes on a helper are forwarded only to the one delegate that helper holds.
 * Removing a handler unadvises its helper, and removing the last helper releases the connection
 * point so that a later add starts over.
 */
namespace MULTICIDLib
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Threading;

    [Guid("47C94772-1DF5-4509-9AB2-070E03857423")]
    [ComSourceInterfaces(typeof(_DMulticidEvents))]
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    public partial class MulticidClass : _DMulticid, Multicid, _DMulticidEvents_Event
    {
        /// <summary>
        /// The class is a ComImport coclass, so creating it asks COM for the registered object, and
        /// these extern members have no managed body: the runtime forwards each call to the native
        /// object under the DispId shown, the same id the matching _DMulticid member uses.
        /// phoneCall passes the number as a BSTR and returns the object's short result unchanged;
        /// nothing on the managed side interprets that value.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(1)]
        public virtual extern short phoneCall([MarshalAs(UnmanagedType.BStr)] string strPhoneNum);

        /// <summary>
        /// The short block number is handed over as is; no range check is made on the managed side.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern short GetDialerType(short BlockNum);

        /// <summary>
        /// Same shape as phoneCall, a BSTR in and a short back, but dispatch id 3, so the native
        /// object tells the two apart by id, not by signature.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern short phoneCallDirect([MarshalAs(UnmanagedType.BStr)] string PhoneNum);

        /// <summary>
        /// Passes innerNum and hookOnTime in declared order, a BSTR then a short, and returns the
        /// object's short result unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern short transferCall([MarshalAs(UnmanagedType.BStr)] string innerNum, short hookOnTime);

        /// <summary>
        /// The return attribute makes the runtime turn the native BSTR result into a managed
        /// string.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetMid(short block);
    }

    /// <summary>
    /// Interface the coclass implements; its members and dispatch ids must stay in step with
    /// MulticidClass, because a call through either one reaches the native member by the same id.
    /// </summary>
    [Guid("EA866359-68FF-41CB-948C-C9177BF51154")]
    [TypeLibType(4112)]
    [ComImport]
    [InterfaceType(2)]
    public interface _DMulticid
    {
        /// <summary>
        /// A call made through a cast such as ((_DMulticid)obj).phoneCall(num) reaches the same
        /// native member as obj.phoneCall(num), since both carry dispatch id 1.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(1)]
        short phoneCall([MarshalAs(UnmanagedType.BStr)] string strPhoneNum);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        short GetDialerType(short BlockNum);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        short phoneCallDirect([MarshalAs(UnmanagedType.BStr)] string PhoneNum);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        short transferCall([MarshalAs(UnmanagedType.BStr)] string innerNum, short hookOnTime);

        /// <summary>
        /// Returns a string for a short block, converted from a BSTR the same way as
        /// MulticidClass.GetMid.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetMid(short block);
    }

    /// <summary>
    /// Outgoing interface named by ComSourceInterfaces on the coclass: the native object calls
    /// these methods on each advised sink, and _DMulticidEvents_SinkHelper implements it to turn
    /// each callback into a delegate call.
    /// </summary>
    [InterfaceType(2)]
    [ComImport]
    [Guid("2063BD1A-8AD4-4FD6-9C3E-DE6DE9C31408")]
    [TypeLibType(4096)]
    public interface _DMulticidEvents
    {
        /// <summary>
        /// All seven callbacks return void, so a handler cannot hand a result back to the native
        /// object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(1)]
        void displayDbgMessage([MarshalAs(UnmanagedType.BStr)] string strMessage);

        /// <summary>
        /// Carries a message string with the short block number it belongs to; HookStateChange and
        /// RingEvent pass their block the same way as the second argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        void CidMsgRx([MarshalAs(UnmanagedType.BStr)] string CidMsg, short BlockNum);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        void HookStateChange([MarshalAs(UnmanagedType.BStr)] string hookState, short block);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        void RingEvent([MarshalAs(UnmanagedType.BStr)] string strRing, short BlockNum);

        /// <summary>
        /// DialReady and DeviceChange carry no arguments, so a handler learns only that the event
        /// happened.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(5)]
        void DialReady();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        void DeviceChange();

        /// <summary>
        /// DialFinish carries only the block number.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        void DialFinish(short BlockNum);
    }

    /// <summary>
    /// ComVisible(false) keeps these delegate types out of what COM sees; they are only the managed
    /// shapes event subscribers must match, one per callback with the same parameters.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DMulticidEvents_displayDbgMessageEventHandler(
        [MarshalAs(UnmanagedType.BStr)] string strMessage);

    /// <summary>
    /// Handler shape for CidMsgRx: the message string followed by its short block number.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DMulticidEvents_CidMsgRxEventHandler(
        [MarshalAs(UnmanagedType.BStr)] string CidMsg, 
        short BlockNum);

    [ComVisible(false)]
    public delegate void _DMulticidEvents_HookStateChangeEventHandler(
        [MarshalAs(UnmanagedType.BStr)] string hookState, 
        short block);

    [ComVisible(false)]
    public delegate void _DMulticidEvents_RingEventEventHandler(
        [MarshalAs(UnmanagedType.BStr)] string strRing, 
        short BlockNum);

    /// <summary>
    /// Parameterless handler shape, shared in form with the DeviceChange handler but a distinct
    /// type, so the two events cannot take each other's delegates.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DMulticidEvents_DialReadyEventHandler();

    [ComVisible(false)]
    public delegate void _DMulticidEvents_DeviceChangeEventHandler();

    /// <summary>
    /// Handler shape for DialFinish, receiving only the block number.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DMulticidEvents_DialFinishEventHandler(short BlockNum);

    /// <summary>
    /// One instance is made per subscription and passed to Advise, so the native source calls it as
    /// a _DMulticidEvents implementation; the provider fills in one delegate field per instance,
    /// and callbacks for the other six events find null fields and do nothing.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _DMulticidEvents_SinkHelper : _DMulticidEvents
    {
        /// <summary>
        /// These fields are public so the provider can set them after construction; a helper whose
        /// field for a given callback is null silently drops that callback.
        /// </summary>
        public _DMulticidEvents_displayDbgMessageEventHandler m_displayDbgMessageDelegate;
        public _DMulticidEvents_CidMsgRxEventHandler m_CidMsgRxDelegate;
        public _DMulticidEvents_HookStateChangeEventHandler m_HookStateChangeDelegate;
        public _DMulticidEvents_RingEventEventHandler m_RingEventDelegate;
        public _DMulticidEvents_DialReadyEventHandler m_DialReadyDelegate;
        public _DMulticidEvents_DeviceChangeEventHandler m_DeviceChangeDelegate;
        public _DMulticidEvents_DialFinishEventHandler m_DialFinishDelegate;
        /// <summary>
        /// Cookie returned by IConnectionPoint.Advise; remove passes it to Unadvise to detach
        /// exactly this helper, so it must stay as stored by the add.
        /// </summary>
        public int m_dwCookie;

        public void displayDbgMessage(
            [MarshalAs(UnmanagedType.BStr)] string strMessage)
        {
            // The null check lets helpers created for other events receive this callback and do
            // nothing with it.
            if (m_displayDbgMessageDelegate != null)
            {
                // The handler runs synchronously on the thread that delivered the callback, and
                // any exception it throws leaves this sink method.
                this.m_displayDbgMessageDelegate(strMessage);
                return;
            }
        }

        public void CidMsgRx(
            [MarshalAs(UnmanagedType.BStr)] string CidMsg, 
            short BlockNum)
        {
            // Both arguments are passed through unchanged, e.g. a callback with BlockNum 2 reaches
            // the handler with 2.
            if (m_CidMsgRxDelegate != null)
            {
                this.m_CidMsgRxDelegate(CidMsg, BlockNum);
                return;
            }
        }

        public void HookStateChange(
            [MarshalAs(UnmanagedType.BStr)] string hookState, 
            short block)
        {
            // Forwards hookState and block only when this helper was created by a HookStateChange
            // add.
            if (m_HookStateChangeDelegate != null)
            {
                this.m_HookStateChangeDelegate(hookState, block);
                return;
            }
        }

        public void RingEvent(
            [MarshalAs(UnmanagedType.BStr)] string strRing, 
            short BlockNum)
        {
            // Forwards strRing and BlockNum only for helpers made by a RingEvent add.
            if (m_RingEventDelegate != null)
            {
                this.m_RingEventDelegate(strRing, BlockNum);
                return;
            }
        }

        public void DialReady()
        {
            // No arguments to pass; the handler is simply invoked when this helper owns a
            // DialReady delegate.
            if (m_DialReadyDelegate != null)
            {
                this.m_DialReadyDelegate();
                return;
            }
        }

        public void DeviceChange()
        {
            // Same as DialReady but tested against the DeviceChange delegate field.
            if (m_DeviceChangeDelegate != null)
            {
                this.m_DeviceChangeDelegate();
                return;
            }
        }

        public void DialFinish(short BlockNum)
        {
            // Forwards only the block number, and only for a helper made by a DialFinish add.
            if (m_DialFinishDelegate != null)
            {
                this.m_DialFinishDelegate(BlockNum);
                return;
            }
        }

        /// <summary>
        /// Internal, so only code in this assembly creates helpers; the cookie starts at 0 and is
        /// replaced by the Advise result before the helper is stored in the provider's list.
        /// </summary>
        internal _DMulticidEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_displayDbgMessageDelegate = null;
            m_CidMsgRxDelegate = null;
            m_HookStateChangeDelegate = null;
            m_RingEventDelegate = null;
            m_DialReadyDelegate = null;
            m_DeviceChangeDelegate = null;
            m_DialFinishDelegate = null;
        }
    }

    internal sealed partial class _DMulticidEvents_EventProvider :
        _DMulticidEvents_Event, 
        IDisposable
    {
        /// <summary>
        /// Container given to the constructor; kept for the provider's lifetime so Init can look up
        /// the connection point again after the last handler has been removed.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Advised helpers in add order; null before the first add and again after the last remove,
        /// and created together with m_ConnectionPoint in Init.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Add treats null here as not connected and calls Init; remove sets it back to null when
        /// it detaches the last helper.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up the connection point and starts an empty helper list; callers hold the lock and
        /// call it only while m_ConnectionPoint is null, because a second Init would replace the
        /// list and lose the cookies of helpers already advised.
        /// </summary>
        private void Init()
        {
            IConnectionPoint connectionPoint = null;
            // The sixteen bytes form the interface identifier passed by reference to
            // FindConnectionPoint; the Guid byte-array constructor requires exactly 16 bytes.
            Guid riid = 
                new Guid(new byte[] {
                    26, 
                    189, 
                    99, 
                    32, 
                    212, 
                    138, 
                    214, 
                    79, 
                    156, 
                    62, 
                    222, 
                    109, 
                    233, 
                    195, 
                    20, 
                    8 });
            // FindConnectionPoint from System.Runtime.InteropServices.ComTypes turns a failing
            // HRESULT into an exception, so if the lookup fails Init throws before either field is
            // assigned and the add that called it fails with it.
            m_ConnectionPointContainer.FindConnectionPoint(
                ref riid, 
                out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            // The list is created only once the connection point is in hand, keeping the two
            // fields set together.
            m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Custom add and remove that share one helper list and one connection point with every
        /// other event; the other six events repeat this pattern with their own delegate field.
        /// </summary>
        public event _DMulticidEvents_displayDbgMessageEventHandler displayDbgMessage
        {
            add
            {
                // Monitor.Enter sets lockTaken only once the lock on this provider is held, so the
                // finally releases it only if it was actually acquired.
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    // Lazy connection: nothing is advised until the first handler of any event is
                    // added.
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    // A fresh helper is made on every add, even when one already exists, so adding
                    // the same handler twice advises twice and the handler runs twice per
                    // callback.
                    _DMulticidEvents_SinkHelper _DMulticidEvents_SinkHelper = 
                        new _DMulticidEvents_SinkHelper();
                    int dwCookie = 0;
                    // If Advise throws, the helper is never stored, so the list stays as it was
                    // and remove will not look for it.
                    m_ConnectionPoint.Advise(_DMulticidEvents_SinkHelper, 
                                             out dwCookie);
                    _DMulticidEvents_SinkHelper.m_dwCookie = dwCookie;
                    // The delegate is set after Advise returns, so a callback arriving before this
                    // assignment reaches a helper with a null field and is ignored.
                    _DMulticidEvents_SinkHelper.m_displayDbgMessageDelegate = 
                        value;
                    m_aEventSinkHelpers.Add(_DMulticidEvents_SinkHelper);
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }

            // Detaches one subscription whose stored delegate equals value, searching in add
            // order; a value never added, or a remove while no list exists, changes nothing.
            remove
            {
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_aEventSinkHelpers != null)
                    {
                        // count is read before any removal, so count <= 1 below means the matched
                        // helper was the only one left, whichever event it served.
                        int count = m_aEventSinkHelpers.Count;
                        int sinkHelper = 0;
                        if (0 < count)
                        {
                            do
                            {
                                // The list holds only helpers stored by the add accessors, so this
                                // cast matches every entry.
                                _DMulticidEvents_SinkHelper sinkHelperAdvised = 
                                    (_DMulticidEvents_SinkHelper) 
                                    m_aEventSinkHelpers[sinkHelper];
                                // Delegate.Equals compares method and target, so a newly built
                                // delegate for the same method on the same instance still matches;
                                // helpers serving other events have a null field here and are
                                // skipped.
                                if ((sinkHelperAdvised.m_displayDbgMessageDelegate != null) && 
                                    sinkHelperAdvised.m_displayDbgMessageDelegate.Equals(value))
                                {
                                    // Only the first match is removed and the loop then breaks, so
                                    // a handler added twice needs two removes.
                                    m_aEventSinkHelpers.RemoveAt(sinkHelper);
                                    m_ConnectionPoint.Unadvise(
                                        sinkHelperAdvised.m_dwCookie);
                                    // Example: with three helpers advised, count is 3 and the
                                    // connection point stays; with one, count is 1, so after
                                    // Unadvise the connection point is released and both fields
                                    // cleared, and the next add calls Init again.
                                    if (count <= 1)
                                    {
                                        // Releases this provider's runtime reference to the
                                        // connection point before the field is cleared.
                                        Marshal.ReleaseComObject(m_ConnectionPoint);
                                        m_ConnectionPoint = null;
                                        m_aEventSinkHelpers = null;
                                    }
                                    break;
                                }
                                sinkHelper++;
                            }
                            while (sinkHelper < count);
                        }
                    }
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
        }

        /// <summary>
        /// Same add and remove pattern as displayDbgMessage, keyed on m_CidMsgRxDelegate; its
        /// helpers share the list and connection point with every other event's helpers.
        /// </summary>
        public event _DMulticidEvents_CidMsgRxEventHandler CidMsgRx
        {
            add
            {
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    // The first CidMsgRx add can be what connects the provider, even if other
                    // events were subscribed and later fully removed.
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    _DMulticidEvents_SinkHelper _DMulticidEvents_SinkHelper = 
                        new _DMulticidEvents_SinkHelper();
                    int dwCookie = 0;
                    // The cookie returned here is the only handle remove has for this
                    // subscription.
                    m_ConnectionPoint.Advise(_DMulticidEvents_SinkHelper, 
                                             out dwCookie);
                    _DMulticidEvents_SinkHelper.m_dwCookie = dwCookie;
                    _DMulticidEvents_SinkHelper.m_CidMsgRxDelegate = value;
                    m_aEventSinkHelpers.Add(_DMulticidEvents_SinkHelper);
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }

            remove
            {
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    // A null list means no helper of any event is advised, so there is nothing to
                    // detach.
                    if (m_aEventSinkHelpers != null)
                    {
                        int count = m_aEventSinkHelpers.Count;
                        int sinkHelper = 0;
                        if (0 < count)
                        {
                            do
                            {
                                _DMulticidEvents_SinkHelper sinkHelperAdvised = 
                                    (_DMulticidEvents_SinkHelper) 
                                    m_aEventSinkHelpers[sinkHelper];
                                // Matches only helpers whose CidMsgRx delegate equals value;
                                // helpers for other events keep their subscriptions.
                                if ((sinkHelperAdvised.m_CidMsgRxDelegate != null) && 
                                    sinkHelperAdvised.m_CidMsgRxDelegate.Equals(value))
                                {
                                    m_aEventSinkHelpers.RemoveAt(sinkHelper);
                                    m_ConnectionPoint.Unadvise(
                                        sinkHelperAdvised.m_dwCookie);
                                    // Counts helpers of all events, so a CidMsgRx remove keeps the
                                    // connection while any other event still has a handler.
                                    if (count <= 1)
                                    {
                                        Marshal.ReleaseComObject(m_ConnectionPoint);
                                        m_ConnectionPoint = null;
                                        m_aEventSinkHelpers = null;
                                    }
                                    break;
                                }
                                sinkHelper++;
                            }
                            while (sinkHelper < count);
                        }
                    }
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
        }

        /// <summary>
        /// HookStateChange version of the shared pattern, storing value in
        /// m_HookStateChangeDelegate.
        /// </summary>
        public event _DMulticidEvents_HookStateChangeEventHandler HookStateChange
        {
            add
            {
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    _DMulticidEvents_SinkHelper _DMulticidEvents_SinkHelper = 
                        new _DMulticidEvents_SinkHelper();
                    int dwCookie = 0;
                    // Registers the helper before its delegate is set, as in every add accessor
                    // here.
                    m_ConnectionPoint.Advise(_DMulticidEvents_SinkHelper, 
                                             out dwCookie);
                    _DMulticidEvents_SinkHelper.m_dwCookie = dwCookie;
                    _DMulticidEvents_SinkHelper.m_HookStateChangeDelegate = 
                        value;
                    m_aEventSinkHelpers.Add(_DMulticidEvents_SinkHelper);
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }

            remove
            {
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_aEventSinkHelpers != null)
                    {
                        int count = m_aEventSinkHelpers.Count;
                        int sinkHelper = 0;
                        if (0 < count)
                        {
                            do
                            {
                                _DMulticidEvents_SinkHelper sinkHelperAdvised = 
                                    (_DMulticidEvents_SinkHelper) 
                                    m_aEventSinkHelpers[sinkHelper];
                                // Equality with value picks the subscription to drop; a value that
                                // was never added leaves every helper advised.
                                if ((sinkHelperAdvised.m_HookStateChangeDelegate != null) && 
                                    sinkHelperAdvised.m_HookStateChangeDelegate.Equals(value))
                                {
                                    m_aEventSinkHelpers.RemoveAt(sinkHelper);
                                    m_ConnectionPoint.Unadvise(
                                        sinkHelperAdvised.m_dwCookie);
                                    // Releasing the connection point here also ends delivery for
                                    // no other event, since count <= 1 means no other helper
                                    // existed.
                                    if (count <= 1)
                                    {
                                        Marshal.ReleaseComObject(m_ConnectionPoint);
                                        m_ConnectionPoint = null;
                                        m_aEventSinkHelpers = null;
                                    }
                                    break;
                                }
                                sinkHelper++;
                            }
                            while (sinkHelper < count);
                        }
                    }
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
        }

        /// <summary>
        /// RingEvent version of the shared pattern, storing value in m_RingEventDelegate.
        /// </summary>
        public event _DMulticidEvents_RingEventEventHandler RingEvent
        {
            add
            {
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    _DMulticidEvents_SinkHelper _DMulticidEvents_SinkHelper = 
                        new _DMulticidEvents_SinkHelper();
                    int dwCookie = 0;
                    m_ConnectionPoint.Advise(_DMulticidEvents_SinkHelper, 
                                             out dwCookie);
                    _DMulticidEvents_SinkHelper.m_dwCookie = dwCookie;
                    _DMulticidEvents_SinkHelper.m_RingEventDelegate = value;
                    // Stored only after Advise succeeds, so every helper in the list has a valid
                    // cookie for Unadvise.
                    m_aEventSinkHelpers.Add(_DMulticidEvents_SinkHelper);
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }

            remove
            {
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_aEventSinkHelpers != null)
                    {
                        int count = m_aEventSinkHelpers.Count;
                        int sinkHelper = 0;
                        if (0 < count)
                        {
                            do
                            {
                                _DMulticidEvents_SinkHelper sinkHelperAdvised = 
                                    (_DMulticidEvents_SinkHelper) 
                                    m_aEventSinkHelpers[sinkHelper];
                                // Null-field helpers belong to other events and are passed over by
                                // the loop.
                                if ((sinkHelperAdvised.m_RingEventDelegate != null) && 
                                    sinkHelperAdvised.m_RingEventDelegate.Equals(value))
                                {
                                    m_aEventSinkHelpers.RemoveAt(sinkHelper);
                                    m_ConnectionPoint.Unadvise(
                                        sinkHelperAdvised.m_dwCookie);
                                    if (count <= 1)
                                    {
                                        Marshal.ReleaseComObject(m_ConnectionPoint);
                                        m_ConnectionPoint = null;
                                        m_aEventSinkHelpers = null;
                                    }
                                    break;
                                }
                                sinkHelper++;
                            }
                            while (sinkHelper < count);
                        }
                    }
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
        }

        /// <summary>
        /// DialReady version of the shared pattern; the stored delegate takes no arguments.
        /// </summary>
        public event _DMulticidEvents_DialReadyEventHandler DialReady
        {
            add
            {
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    // Lock held, so two threads adding at once cannot both run Init and replace
                    // each other's list.
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    _DMulticidEvents_SinkHelper _DMulticidEvents_SinkHelper = 
                        new _DMulticidEvents_SinkHelper();
                    int dwCookie = 0;
                    m_ConnectionPoint.Advise(_DMulticidEvents_SinkHelper, 
                                             out dwCookie);
                    _DMulticidEvents_SinkHelper.m_dwCookie = dwCookie;
                    _DMulticidEvents_SinkHelper.m_DialReadyDelegate = value;
                    m_aEventSinkHelpers.Add(_DMulticidEvents_SinkHelper);
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }

            remove
            {
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_aEventSinkHelpers != null)
                    {
                        int count = m_aEventSinkHelpers.Count;
                        int sinkHelper = 0;
                        if (0 < count)
                        {
                            do
                            {
                                _DMulticidEvents_SinkHelper sinkHelperAdvised = 
                                    (_DMulticidEvents_SinkHelper) 
                                    m_aEventSinkHelpers[sinkHelper];
                                // Parameterless delegates compare by method and target just like
                                // the others.
                                if ((sinkHelperAdvised.m_DialReadyDelegate != null) && 
                                    sinkHelperAdvised.m_DialReadyDelegate.Equals(value))
                                {
                                    m_aEventSinkHelpers.RemoveAt(sinkHelper);
                                    m_ConnectionPoint.Unadvise(
                                        sinkHelperAdvised.m_dwCookie);
                                    if (count <= 1)
                                    {
                                        Marshal.ReleaseComObject(m_ConnectionPoint);
                                        m_ConnectionPoint = null;
                                        m_aEventSinkHelpers = null;
                                    }
                                    break;
                                }
                                sinkHelper++;
                            }
                            while (sinkHelper < count);
                        }
                    }
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
        }

        /// <summary>
        /// DeviceChange version of the shared pattern, storing value in m_DeviceChangeDelegate.
        /// </summary>
        public event _DMulticidEvents_DeviceChangeEventHandler DeviceChange
        {
            add
            {
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    _DMulticidEvents_SinkHelper _DMulticidEvents_SinkHelper = 
                        new _DMulticidEvents_SinkHelper();
                    int dwCookie = 0;
                    m_ConnectionPoint.Advise(_DMulticidEvents_SinkHelper, 
                                             out dwCookie);
                    _DMulticidEvents_SinkHelper.m_dwCookie = dwCookie;
                    _DMulticidEvents_SinkHelper.m_DeviceChangeDelegate = value;
                    // Appended at the end, so removes search older subscriptions first.
                    m_aEventSinkHelpers.Add(_DMulticidEvents_SinkHelper);
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }

            remove
            {
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_aEventSinkHelpers != null)
                    {
                        int count = m_aEventSinkHelpers.Count;
                        int sinkHelper = 0;
                        if (0 < count)
                        {
                            do
                            {
                                _DMulticidEvents_SinkHelper sinkHelperAdvised = 
                                    (_DMulticidEvents_SinkHelper) 
                                    m_aEventSinkHelpers[sinkHelper];
                                if ((sinkHelperAdvised.m_DeviceChangeDelegate != null) && 
                                    sinkHelperAdvised.m_DeviceChangeDelegate.Equals(value))
                                {
                                    m_aEventSinkHelpers.RemoveAt(sinkHelper);
                                    m_ConnectionPoint.Unadvise(
                                        sinkHelperAdvised.m_dwCookie);
                                    // A DeviceChange remove that empties the list disconnects the
                                    // provider for all events until the next add.
                                    if (count <= 1)
                                    {
                                        Marshal.ReleaseComObject(m_ConnectionPoint);
                                        m_ConnectionPoint = null;
                                        m_aEventSinkHelpers = null;
                                    }
                                    break;
                                }
                                sinkHelper++;
                            }
                            while (sinkHelper < count);
                        }
                    }
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
        }

        /// <summary>
        /// DialFinish version of the shared pattern, storing value in m_DialFinishDelegate.
        /// </summary>
        public event _DMulticidEvents_DialFinishEventHandler DialFinish
        {
            add
            {
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    _DMulticidEvents_SinkHelper _DMulticidEvents_SinkHelper = 
                        new _DMulticidEvents_SinkHelper();
                    int dwCookie = 0;
                    m_ConnectionPoint.Advise(_DMulticidEvents_SinkHelper, 
                                             out dwCookie);
                    _DMulticidEvents_SinkHelper.m_dwCookie = dwCookie;
                    // The helper forwards DialFinish callbacks from this point on.
                    _DMulticidEvents_SinkHelper.m_DialFinishDelegate = value;
                    m_aEventSinkHelpers.Add(_DMulticidEvents_SinkHelper);
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }

            remove
            {
                bool lockTaken = false;
                try
                {
                    Monitor.Enter(this, ref lockTaken);
                    if (m_aEventSinkHelpers != null)
                    {
                        int count = m_aEventSinkHelpers.Count;
                        int sinkHelper = 0;
                        if (0 < count)
                        {
                            do
                            {
                                _DMulticidEvents_SinkHelper sinkHelperAdvised = 
                                    (_DMulticidEvents_SinkHelper) 
                                    m_aEventSinkHelpers[sinkHelper];
                                if ((sinkHelperAdvised.m_DialFinishDelegate != null) && 
                                    sinkHelperAdvised.m_DialFinishDelegate.Equals(value))
                                {
                                    // The entry leaves the list before Unadvise is called.
                                    m_aEventSinkHelpers.RemoveAt(sinkHelper);
                                    m_ConnectionPoint.Unadvise(
                                        sinkHelperAdvised.m_dwCookie);
                                    if (count <= 1)
                                    {
                                        Marshal.ReleaseComObject(m_ConnectionPoint);
                                        m_ConnectionPoint = null;
                                        m_aEventSinkHelpers = null;
                                    }
                                    break;
                                }
                                sinkHelper++;
                            }
                            while (sinkHelper < count);
                        }
                    }
                }
                finally
                {
                    if (lockTaken)
                    {
                        Monitor.Exit(this);
                    }
                }
            }
        }

        /// <summary>
        /// The cast throws InvalidCastException when container does not implement
        /// IConnectionPointContainer; no connection point is looked up here, only on the first add.
        /// </summary>
        public _DMulticidEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = 
                (IConnectionPointContainer) container;
        }

        /// <summary>
        /// Calls Finalize directly, then GC.SuppressFinalize stops the garbage collector from
        /// calling the finalizer again for this object.
        /// </summary>
        public void Dispose()
        {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }
}
