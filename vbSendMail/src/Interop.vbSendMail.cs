/*
 * Bridges a COM object's outgoing event interface to .NET delegates for four events: progress,
 * status, send failure and send success. The provider wraps the object's connection point
 * container and looks up the connection point lazily, the first time any handler is added. Each
 * added handler gets its own sink helper, which is advised on the connection point and kept with
 * its cookie in one shared list. Removing a handler unadvises that helper. When the last helper of
 * any event is removed, the connection point is released and both fields reset, so a later add
 * starts over with Init. All add and remove calls lock on the instance.
 */
#pragma warning disable CS1591
#pragma warning disable CS1573
#pragma warning disable CS0108
#pragma warning disable CS3016
#pragma warning disable CS1591
#pragma warning disable CS1573
#pragma warning disable CS0108
#pragma warning disable CS3016
namespace vbSendMail
{
    
    internal sealed partial class __clsSendMail_EventProvider : __clsSendMail_Event, System.IDisposable
    {
        
        /// <summary>
        /// Set only by the constructor. Init queries it for the connection point whenever the
        /// provider holds no live connection point.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Holds one sink helper per add, across all four events. It is null before the first add
        /// and again after the last remove, and the remove methods treat null as nothing to remove.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Null means the provider is not yet connected or has been released. The add methods test
        /// it to decide whether Init must run first.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Finds the connection point for the event interface identified by the GUID below and
        /// starts an empty helper list. It is called only from the add methods, under the lock,
        /// when no connection point is held, so the list is always rebuilt together with the point.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
            System.Guid srcitf = new System.Guid(new byte[] {
                        158,
                        224,
                        246,
                        153,
                        134,
                        38,
                        119,
                        74,
                        137,
                        142,
                        249,
                        40,
                        195,
                        144,
                        10,
                        170});
            this.m_ConnectionPointContainer.FindConnectionPoint(ref srcitf, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Each call advises a new helper, even for a handler already added. Adding the same
        /// delegate twice gives two separate subscriptions that need two removes.
        /// </summary>
        public void add_Progress(__clsSendMail_ProgressEventHandler handler)
        {
            lock (this)
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                __clsSendMail_SinkHelper sinkHelper = new __clsSendMail_SinkHelper();
                int cookie = 0;
                // Advise registers the helper with the COM source and returns a cookie. The cookie
                // is stored so the matching remove can pass it to Unadvise.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // Only this event's delegate field is set on the helper. That is how the remove
                // methods tell helpers of different events apart in the shared list.
                sinkHelper.m_ProgressDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
        }
        
        /// <summary>
        /// Scans for the first helper whose progress delegate equals the handler (same method and
        /// target) and removes only that one. A handler that was never added leaves everything
        /// unchanged.
        /// </summary>
        public void remove_Progress(__clsSendMail_ProgressEventHandler handler)
        {
            lock (this)
            {
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int index = 0;
                // count is the total across all four events, read before removal. It is not
                // refreshed because the loop breaks right after the one removal.
                int count = this.m_aEventSinkHelpers.Count;
                for (
                ; (index < count); 
                )
                {
                    __clsSendMail_SinkHelper sinkHelper = ((__clsSendMail_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    if (((sinkHelper.m_ProgressDelegate != null) 
                                && sinkHelper.m_ProgressDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // A count of 1 means the list has just become empty. For example, with one
                        // progress and one status handler added, count is 2 on the first remove,
                        // so the point stays; the second remove sees 1 and releases it.
                        if ((count == 1))
                        {
                            // Releasing the point and nulling both fields lets the next add run
                            // Init again against the container.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                    index = (index + 1);
                }
            }
        }
        
        /// <summary>
        /// Follows the same steps as add_Progress, but keeps the handler in the status delegate
        /// field.
        /// </summary>
        public void add_Status(__clsSendMail_StatusEventHandler handler)
        {
            lock (this)
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                __clsSendMail_SinkHelper sinkHelper = new __clsSendMail_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_StatusDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
        }
        
        /// <summary>
        /// Uses the same matching and release rules as remove_Progress, keyed on the status
        /// delegate field.
        /// </summary>
        public void remove_Status(__clsSendMail_StatusEventHandler handler)
        {
            lock (this)
            {
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int index = 0;
                int count = this.m_aEventSinkHelpers.Count;
                for (
                ; (index < count); 
                )
                {
                    __clsSendMail_SinkHelper sinkHelper = ((__clsSendMail_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    if (((sinkHelper.m_StatusDelegate != null) 
                                && sinkHelper.m_StatusDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if ((count == 1))
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                    index = (index + 1);
                }
            }
        }
        
        /// <summary>
        /// Follows the same steps as add_Progress, but keeps the handler in the send-failed
        /// delegate field.
        /// </summary>
        public void add_SendFailed(__clsSendMail_SendFailedEventHandler handler)
        {
            lock (this)
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                __clsSendMail_SinkHelper sinkHelper = new __clsSendMail_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_SendFailedDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
        }
        
        /// <summary>
        /// Uses the same matching and release rules as remove_Progress, keyed on the send-failed
        /// delegate field. Removing the last helper of any event releases the shared connection
        /// point.
        /// </summary>
        public void remove_SendFailed(__clsSendMail_SendFailedEventHandler handler)
        {
            lock (this)
            {
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int index = 0;
                int count = this.m_aEventSinkHelpers.Count;
                for (
                ; (index < count); 
                )
                {
                    __clsSendMail_SinkHelper sinkHelper = ((__clsSendMail_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    if (((sinkHelper.m_SendFailedDelegate != null) 
                                && sinkHelper.m_SendFailedDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if ((count == 1))
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                    index = (index + 1);
                }
            }
        }
        
        /// <summary>
        /// Follows the same steps as add_Progress, but keeps the handler in the send-successful
        /// delegate field.
        /// </summary>
        public void add_SendSuccesful(__clsSendMail_SendSuccesfulEventHandler handler)
        {
            lock (this)
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                __clsSendMail_SinkHelper sinkHelper = new __clsSendMail_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_SendSuccesfulDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
        }
        
        /// <summary>
        /// Uses the same matching and release rules as remove_Progress, keyed on the
        /// send-successful delegate field.
        /// </summary>
        public void remove_SendSuccesful(__clsSendMail_SendSuccesfulEventHandler handler)
        {
            lock (this)
            {
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int index = 0;
                int count = this.m_aEventSinkHelpers.Count;
                for (
                ; (index < count); 
                )
                {
                    __clsSendMail_SinkHelper sinkHelper = ((__clsSendMail_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    if (((sinkHelper.m_SendSuccesfulDelegate != null) 
                                && sinkHelper.m_SendSuccesfulDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if ((count == 1))
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                    index = (index + 1);
                }
            }
        }
        
        public void Dispose()
        {
            // Invokes Finalize on this instance by reflection. Because Finalize is virtual, the
            // call reaches the most derived override in this type's hierarchy.
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            // Suppressing finalization afterwards keeps the garbage collector from running that
            // finalizer a second time.
            System.GC.SuppressFinalize(this);
        }
        
        /// <summary>
        /// The cast throws InvalidCastException here if the container does not implement the
        /// connection point container interface. No connection is made until the first add.
        /// </summary>
        public __clsSendMail_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }
    }
}
#pragma warning restore CS1591
#pragma warning restore CS1573
#pragma warning restore CS0108
#pragma warning restore CS3016
#pragma warning restore CS1591
#pragma warning restore CS1573
#pragma warning restore CS0108
#pragma warning restore CS3016
