/*
 * Bridges the COM connection-point events of a viewer object to .NET delegates. The constructor
 * stores the source object as a connection point container. The first add_ call of any event runs
 * Init, which looks up the connection point and creates the list of sink helpers. Each add_ call
 * advises a new _DImageViewerEvents_SinkHelper that holds one delegate and keeps its cookie. Each
 * remove_ call finds the first helper with an equal delegate for that event, unadvises it, and
 * releases the connection point when the last helper of any event goes. Every add_ and remove_
 * method locks on this instance, so they run one at a time.
 */
namespace SCRIBBLELib
{
    // Summary:
    //     Provides a coclass event source.
    internal sealed partial class _DImageViewerEvents_EventProvider : _DImageViewerEvents_Event, global::System.IDisposable
    {
        // Summary:
        //     Holds the sink helpers of the registered handlers.
        private global::System.Collections.ArrayList m_aEventSinkHelpers;

        // Summary:
        //     Holds the connection point of the event interface.
        private global::System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        // Summary:
        //     Holds a reference to the connection point container.
        private global::System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;

        // Summary:
        //     Initializes the connection.
        private void Init()
        {
            global::System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint = null;
            // The IID of the event interface, built from its 16-byte binary form;
            // FindConnectionPoint uses it to choose which outgoing interface of the source object
            // this provider subscribes to.
            global::System.Guid iIDGUID = new global::System.Guid(new byte[] { 130, 2, 70, 201, 237, 62, 208, 17, 166, 71, 0, 160, 201, 30, 247, 185 });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDGUID, out connectionPoint);
            // Cached so later add_ calls skip Init. The add_ methods treat a null value here as
            // the signal to run Init, which happens on first use and again after the last handler
            // is removed.
            this.m_ConnectionPoint = (global::System.Runtime.InteropServices.ComTypes.IConnectionPoint)connectionPoint;
            // A new, empty list each time Init runs. Init only runs while m_ConnectionPoint is
            // null, which is when the list has either never been created or was just dropped by
            // the last removal, so no registered helper is discarded here.
            this.m_aEventSinkHelpers = new global::System.Collections.ArrayList();
        }

        // Summary:
        //     Appends a delegate handler of the Click event.
        //
        // Parameters:
        //   a:
        //     The delegate to register.
        public void add_Click(_DImageViewerEvents_ClickEventHandler a)
        {
            // lockTaken tells the finally block whether Monitor.Enter really acquired the lock, so
            // Exit is called only for a lock this thread holds, even if Enter is interrupted.
            bool lockTaken = false;
            try
            {
                // Locks on the provider itself. Every add_ and remove_ method takes this same
                // lock, so the lazy Init, the list and the connection point field are never
                // changed by two of these methods at once.
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                // Null both before the first handler is added and after the last one is removed,
                // so Init reconnects lazily in either case.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                // Each registration gets its own sink object and its own Advise call. The COM
                // source therefore calls every advised sink for every event, and each sink passes
                // on only the event whose delegate it holds.
                _DImageViewerEvents_SinkHelper sinkHelper = new _DImageViewerEvents_SinkHelper();
                int cookie = 0;
                // Advise hands the sink to the COM source and returns a cookie for this
                // connection. If Advise throws, the finally block still releases the lock, the
                // exception leaves the method, and the helper is never added to the list.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Kept on the helper because remove_Click needs it for Unadvise; it is the only
                // link from the list entry back to its connection.
                sinkHelper.m_dwCookie = cookie;
                // Assigned after Advise, so a Click arriving in between finds the field still
                // null, and the sink's null check turns that callback into a no-op.
                sinkHelper.m_ClickDelegate = a;
                // The list is the only record of live registrations; the remove_ methods search it
                // in insertion order.
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Exits only if Enter succeeded; every method in this class ends with this same
                // guard.
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Removes a delegate handler of the Click event.
        //
        // Parameters:
        //   a:
        //     The delegate to unregister.
        public void remove_Click(_DImageViewerEvents_ClickEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                // A null list means nothing is registered, either because Init never ran or
                // because the last handler was removed, so removing at that point does nothing.
                // Removing a delegate that was never added also leaves everything unchanged.
                if (this.m_aEventSinkHelpers != null)
                {
                    // count is read once before the loop. The loop breaks right after RemoveAt, so
                    // neither the stale count nor the shifted indexes are used again.
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    // Skips the do-while when the list exists but holds no entries.
                    if (0 < count)
                    {
                        do
                        {
                            // Every add_ method in this class stores a
                            // _DImageViewerEvents_SinkHelper in the list, which is the type this
                            // cast expects.
                            _DImageViewerEvents_SinkHelper sinkHelper = (_DImageViewerEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            // Helpers registered for other events have a null m_ClickDelegate and
                            // are skipped. Delegate.Equals matches on the same target and method,
                            // so a newly created delegate for the same method still finds the
                            // earlier registration. Only the first match is removed, so a handler
                            // added twice needs two remove_Click calls.
                            if (sinkHelper.m_ClickDelegate != null && sinkHelper.m_ClickDelegate.Equals(a))
                            {
                                // Example: with helpers [Click h1, MouseMove h2, Click h3],
                                // remove_Click(h3) skips index 0 (h1 differs) and index 1 (null
                                // Click delegate), then removes index 2 while count is 3.
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                // Unadvise with the stored cookie tells the COM source to stop
                                // calling this helper; by now the helper is already out of the
                                // list.
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // count is the size before RemoveAt, so count <= 1 means the list
                                // has just become empty. In the example above, count is 3 and the
                                // connection point stays open.
                                if (count <= 1)
                                {
                                    // Releases the runtime callable wrapper's reference to the
                                    // connection point once no sink remains on it.
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    // Clearing both fields returns the provider to its unconnected
                                    // state, so the next add_ for any event calls Init again and
                                    // gets a new list.
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Appends a delegate handler of the DblClick event.
        //
        // Parameters:
        //   a:
        //     The delegate to register.
        public void add_DblClick(_DImageViewerEvents_DblClickEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                // The connection point is shared by every event in this class. If a handler for
                // any other event is already registered, Init is skipped and this sink joins the
                // same connection.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DImageViewerEvents_SinkHelper sinkHelper = new _DImageViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // The sink's DblClick callback invokes this with no arguments. Registering one
                // method for both Click and DblClick creates two separate helpers with two
                // cookies; removing it from one event leaves the other advised.
                sinkHelper.m_DblClickDelegate = a;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Removes a delegate handler of the DblClick event.
        //
        // Parameters:
        //   a:
        //     The delegate to unregister.
        public void remove_DblClick(_DImageViewerEvents_DblClickEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            _DImageViewerEvents_SinkHelper sinkHelper = (_DImageViewerEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            // Example: with only [DblClick h1] registered, remove_DblClick(h1)
                            // finds it at index 0 with count 1. After Unadvise, the connection
                            // point is released and both fields become null.
                            if (sinkHelper.m_DblClickDelegate != null && sinkHelper.m_DblClickDelegate.Equals(a))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count <= 1)
                                {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Appends a delegate handler of the MouseMove event.
        //
        // Parameters:
        //   a:
        //     The delegate to register.
        public void add_MouseMove(_DImageViewerEvents_MouseMoveEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DImageViewerEvents_SinkHelper sinkHelper = new _DImageViewerEvents_SinkHelper();
                int cookie = 0;
                // Every sink advised on this connection point receives each MouseMove from the
                // source; only helpers whose m_MouseMoveDelegate is set pass it on.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // The sink's MouseMove hands its two short and two int arguments to this delegate
                // unchanged.
                sinkHelper.m_MouseMoveDelegate = a;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Removes a delegate handler of the MouseMove event.
        //
        // Parameters:
        //   a:
        //     The delegate to unregister.
        public void remove_MouseMove(_DImageViewerEvents_MouseMoveEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            _DImageViewerEvents_SinkHelper sinkHelper = (_DImageViewerEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            // Example: with [Click h1, KeyDown h2], remove_MouseMove(h5) checks
                            // both entries, finds null MouseMove delegates, and leaves the list
                            // and the connection point untouched without raising an error.
                            if (sinkHelper.m_MouseMoveDelegate != null && sinkHelper.m_MouseMoveDelegate.Equals(a))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                // Uses the cookie that add_MouseMove saved on this very helper, so
                                // only this one sink is disconnected; the helpers of other
                                // handlers keep receiving events.
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count <= 1)
                                {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Appends a delegate handler of the MouseDown event.
        //
        // Parameters:
        //   a:
        //     The delegate to register.
        public void add_MouseDown(_DImageViewerEvents_MouseDownEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                // Enter blocks while another thread is inside any add_ or remove_ method, because
                // all of them lock the same instance.
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    // Runs only for the first subscription overall, or the first one after every
                    // handler of every event has been removed.
                    this.Init();
                }
                _DImageViewerEvents_SinkHelper sinkHelper = new _DImageViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // The sink's MouseDown passes on the same two-short, two-int argument shape as
                // MouseMove.
                sinkHelper.m_MouseDownDelegate = a;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Removes a delegate handler of the MouseDown event.
        //
        // Parameters:
        //   a:
        //     The delegate to unregister.
        public void remove_MouseDown(_DImageViewerEvents_MouseDownEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            _DImageViewerEvents_SinkHelper sinkHelper = (_DImageViewerEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            // If two helpers hold equal MouseDown delegates, the one earlier in
                            // the list is removed; the other stays advised until another
                            // remove_MouseDown call.
                            if (sinkHelper.m_MouseDownDelegate != null && sinkHelper.m_MouseDownDelegate.Equals(a))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count <= 1)
                                {
                                    // Runs only when the removed helper was the last one of any
                                    // event, not merely the last MouseDown helper. Removing a
                                    // MouseDown handler while Click handlers remain leaves the
                                    // connection open.
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Appends a delegate handler of the MouseUp event.
        //
        // Parameters:
        //   a:
        //     The delegate to register.
        public void add_MouseUp(_DImageViewerEvents_MouseUpEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DImageViewerEvents_SinkHelper sinkHelper = new _DImageViewerEvents_SinkHelper();
                int cookie = 0;
                // The cookie value comes from the COM source. This code only stores it and hands
                // it back to Unadvise; it never interprets it.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // The sink's MouseUp forwards its four arguments (two short, two int) to this
                // delegate.
                sinkHelper.m_MouseUpDelegate = a;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Removes a delegate handler of the MouseUp event.
        //
        // Parameters:
        //   a:
        //     The delegate to unregister.
        public void remove_MouseUp(_DImageViewerEvents_MouseUpEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            _DImageViewerEvents_SinkHelper sinkHelper = (_DImageViewerEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            if (sinkHelper.m_MouseUpDelegate != null && sinkHelper.m_MouseUpDelegate.Equals(a))
                            {
                                // The helper leaves the list before Unadvise runs, so if Unadvise
                                // throws, the helper is already unlisted and the finally block
                                // still releases the lock.
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count <= 1)
                                {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Appends a delegate handler of the KeyDown event.
        //
        // Parameters:
        //   a:
        //     The delegate to register.
        public void add_KeyDown(_DImageViewerEvents_KeyDownEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DImageViewerEvents_SinkHelper sinkHelper = new _DImageViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // The sink's KeyDown passes its first argument by ref, so this handler can change
                // that value for the code that called the sink.
                sinkHelper.m_KeyDownDelegate = a;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Removes a delegate handler of the KeyDown event.
        //
        // Parameters:
        //   a:
        //     The delegate to unregister.
        public void remove_KeyDown(_DImageViewerEvents_KeyDownEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            _DImageViewerEvents_SinkHelper sinkHelper = (_DImageViewerEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            // Matching is per event: a delegate registered only through add_KeyUp
                            // is not found here, because only m_KeyDownDelegate is compared.
                            if (sinkHelper.m_KeyDownDelegate != null && sinkHelper.m_KeyDownDelegate.Equals(a))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // The earlier check guarantees count is at least 1, so this branch
                                // runs exactly when the removed helper was the only entry in the
                                // list.
                                if (count <= 1)
                                {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Appends a delegate handler of the KeyUp event.
        //
        // Parameters:
        //   a:
        //     The delegate to register.
        public void add_KeyUp(_DImageViewerEvents_KeyUpEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    // Init also creates a new list. That is expected here, because
                    // m_ConnectionPoint is null only before the first registration or after the
                    // last removal has dropped the old list.
                    this.Init();
                }
                _DImageViewerEvents_SinkHelper sinkHelper = new _DImageViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // The sink's KeyUp forwards a ref short followed by a plain short, in that order.
                sinkHelper.m_KeyUpDelegate = a;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Removes a delegate handler of the KeyUp event.
        //
        // Parameters:
        //   a:
        //     The delegate to unregister.
        public void remove_KeyUp(_DImageViewerEvents_KeyUpEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            // The cast and the null-and-Equals test repeat for each entry until
                            // one matches. With n helpers and no match, the loop runs n times and
                            // changes nothing.
                            _DImageViewerEvents_SinkHelper sinkHelper = (_DImageViewerEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            if (sinkHelper.m_KeyUpDelegate != null && sinkHelper.m_KeyUpDelegate.Equals(a))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count <= 1)
                                {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Appends a delegate handler of the KeyPress event.
        //
        // Parameters:
        //   a:
        //     The delegate to register.
        public void add_KeyPress(_DImageViewerEvents_KeyPressEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DImageViewerEvents_SinkHelper sinkHelper = new _DImageViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // The sink's KeyPress passes its single short by ref into this delegate.
                sinkHelper.m_KeyPressDelegate = a;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Removes a delegate handler of the KeyPress event.
        //
        // Parameters:
        //   a:
        //     The delegate to unregister.
        public void remove_KeyPress(_DImageViewerEvents_KeyPressEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            _DImageViewerEvents_SinkHelper sinkHelper = (_DImageViewerEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            // Example: with [KeyPress h1, KeyPress h2], remove_KeyPress(h2) skips
                            // index 0, removes index 1 with count 2, unadvises h2's cookie, and
                            // keeps the connection point for h1.
                            if (sinkHelper.m_KeyPressDelegate != null && sinkHelper.m_KeyPressDelegate.Equals(a))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count <= 1)
                                {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Appends a delegate handler of the SelectionRectDrawn event.
        //
        // Parameters:
        //   a:
        //     The delegate to register.
        public void add_SelectionRectDrawn(_DImageViewerEvents_SelectionRectDrawnEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DImageViewerEvents_SinkHelper sinkHelper = new _DImageViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // The sink forwards four int arguments to this delegate exactly as it receives
                // them.
                sinkHelper.m_SelectionRectDrawnDelegate = a;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Removes a delegate handler of the SelectionRectDrawn event.
        //
        // Parameters:
        //   a:
        //     The delegate to unregister.
        public void remove_SelectionRectDrawn(_DImageViewerEvents_SelectionRectDrawnEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            _DImageViewerEvents_SinkHelper sinkHelper = (_DImageViewerEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            // Example: with [SelectionRectDrawn h1, Click h2], removing h1 leaves
                            // count at 2 before RemoveAt, so the connection stays open for the
                            // Click handler.
                            if (sinkHelper.m_SelectionRectDrawnDelegate != null && sinkHelper.m_SelectionRectDrawnDelegate.Equals(a))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count <= 1)
                                {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Appends a delegate handler of the OCRRecognized event.
        //
        // Parameters:
        //   a:
        //     The delegate to register.
        public void add_OCRRecognized(_DImageViewerEvents_OCRRecognizedEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DImageViewerEvents_SinkHelper sinkHelper = new _DImageViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // The sink's OCRRecognized forwards a single bool to this delegate.
                sinkHelper.m_OCRRecognizedDelegate = a;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Removes a delegate handler of the OCRRecognized event.
        //
        // Parameters:
        //   a:
        //     The delegate to unregister.
        public void remove_OCRRecognized(_DImageViewerEvents_OCRRecognizedEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            _DImageViewerEvents_SinkHelper sinkHelper = (_DImageViewerEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            if (sinkHelper.m_OCRRecognizedDelegate != null && sinkHelper.m_OCRRecognizedDelegate.Equals(a))
                            {
                                // Once OCRRecognized is the last remaining registration, removing
                                // it also releases the connection point, so later add_ calls for
                                // any event start over through Init.
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count <= 1)
                                {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Appends a delegate handler of the DICOMPlaying event.
        //
        // Parameters:
        //   a:
        //     The delegate to register.
        public void add_DICOMPlaying(_DImageViewerEvents_DICOMPlayingEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DImageViewerEvents_SinkHelper sinkHelper = new _DImageViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // The sink's DICOMPlaying forwards a single short to this delegate.
                sinkHelper.m_DICOMPlayingDelegate = a;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Removes a delegate handler of the DICOMPlaying event.
        //
        // Parameters:
        //   a:
        //     The delegate to unregister.
        public void remove_DICOMPlaying(_DImageViewerEvents_DICOMPlayingEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            _DImageViewerEvents_SinkHelper sinkHelper = (_DImageViewerEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            // Equals compares delegates of the DICOMPlaying handler type stored by
                            // add_DICOMPlaying; helpers for other events keep null here and fail
                            // the null check first.
                            if (sinkHelper.m_DICOMPlayingDelegate != null && sinkHelper.m_DICOMPlayingDelegate.Equals(a))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count <= 1)
                                {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Appends a delegate handler of the OCRPDFA event.
        //
        // Parameters:
        //   a:
        //     The delegate to register.
        public void add_OCRPDFA(_DImageViewerEvents_OCRPDFAEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DImageViewerEvents_SinkHelper sinkHelper = new _DImageViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // The sink's OCRPDFA forwards a single short to this delegate.
                sinkHelper.m_OCRPDFADelegate = a;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Summary:
        //     Removes a delegate handler of the OCRPDFA event.
        //
        // Parameters:
        //   a:
        //     The delegate to unregister.
        public void remove_OCRPDFA(_DImageViewerEvents_OCRPDFAEventHandler a)
        {
            bool lockTaken = false;
            try
            {
                global::System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            _DImageViewerEvents_SinkHelper sinkHelper = (_DImageViewerEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            // The same first-match search: OCRPDFA handlers are found in the order
                            // they were added, and only one is removed per call.
                            if (sinkHelper.m_OCRPDFADelegate != null && sinkHelper.m_OCRPDFADelegate.Equals(a))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count <= 1)
                                {
                                    // Releases the connection point only after Unadvise of this
                                    // final helper, so the COM source has no advised sink left
                                    // when the wrapper is released.
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    global::System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        // Summary:
        //     Initializes a new instance of the _DImageViewerEvents_EventProvider class.
        //
        // Parameters:
        //   a:
        //     An object providing the IConnectionPointContainer interface.
        public _DImageViewerEvents_EventProvider(object a)
        {
            // Casts the source object to IConnectionPointContainer. An object without that
            // interface makes this cast throw here, while the connection point lookup itself waits
            // until the first add_ call.
            this.m_ConnectionPointContainer = (global::System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)a;
        }
        /// <summary>
        /// Disposes this instance 
        /// </summary>
        public void Dispose()
        {
            // Runs the finalization logic now; SuppressFinalize then keeps the garbage collector
            // from running the finalizer a second time for this instance. This method does not
            // take the lock used by the add_ and remove_ methods.
            this.Finalize();
            global::System.GC.SuppressFinalize(this);
        }
    }
}
