/*
 * Routes events from a COM object's connection point to .NET delegates for three events: custom
 * button click, print complete and print cancel. The constructor keeps the container, and the
 * first add for any event calls Init to fetch the connection point and start a list of sink
 * helpers. Each add advises a new helper, records its cookie and delegate, and appends it to the
 * list. Each remove finds the first helper holding an equal delegate and unadvises it by cookie.
 * When the list held only that helper, the connection point is released and both fields are
 * nulled, so a later add initializes again.
 */
namespace PrintPreview5 {
    internal sealed partial class __Preview_EventProvider : __Preview_Event, System.IDisposable {
        /// <summary>
        /// Each call creates its own helper and advise, so adding the same handler twice gives two
        /// helpers and needs two removes.
        /// </summary>
        public void add_CustomButtonClick(__Preview_CustomButtonClickEventHandler handler) {
            // All six add and remove methods lock the same instance, so list and connection-point
            // changes never interleave; the finally releases the lock even if Advise or Unadvise
            // throws.
            global::System.Threading.Monitor.Enter(this);
            try {
                // The connection point is null before the first add and after the last remove, and
                // Init then supplies both it and a fresh list.
                if (m_ConnectionPoint == null) {
                    Init();
                }
                // Create a new sink helper and hook it up.
                __Preview_SinkHelper oSinkHelper = new __Preview_SinkHelper();
                int cookie = 0;
                // If Advise throws, the helper is never added to the list, so the list only holds
                // helpers that were advised.
                this.m_ConnectionPoint.Advise(oSinkHelper, out cookie);
                // The cookie is the only way to undo this advise later; remove passes it to
                // Unadvise.
                oSinkHelper.m_dwCookie = cookie;
                oSinkHelper.m_CustomButtonClickDelegate = handler;

                // Only the delegate field for this event is set on the helper, so the other two
                // removes never match it.
                this.m_aEventSinkHelpers.Add(oSinkHelper);
            } finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Removing a handler that was never added, or removing after the last one, does nothing.
        /// </summary>
        public void remove_CustomButtonClick(__Preview_CustomButtonClickEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers == null) {
                    return;
                }

                // Look for the helper that is responsible for this event handler.
                int count = this.m_aEventSinkHelpers.Count;
                int index = 0;
                // count is read before removal and is not updated inside the loop, which is why
                // the loop must stop after a match.
                for (index = 0; index < count; index++) {
                    __Preview_SinkHelper oSinkHelper = (__Preview_SinkHelper)(this.m_aEventSinkHelpers[index]);
                    // Delegate Equals compares target and method, so a different delegate instance
                    // for the same method and object still matches.
                    if (oSinkHelper.m_CustomButtonClickDelegate != null && oSinkHelper.m_CustomButtonClickDelegate.Equals(handler)) {
                        // Remove this helper from our list
                        this.m_aEventSinkHelpers.RemoveAt(index);

                        // Unhook the connection point.
                        this.m_ConnectionPoint.Unadvise(oSinkHelper.m_dwCookie);

                        // If this is the last one, then we should release the CP.
                        if (count <= 1) {
                            // ReleaseComObject decrements the runtime wrapper's reference count on
                            // the connection point. count is the size before RemoveAt, so 1 means
                            // the removed helper was the only one left.
                            global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            // Nulling the list makes later removes return early until an add
                            // reinitializes.
                            this.m_aEventSinkHelpers = null;
                        }
                        // After RemoveAt the list is one shorter: with count 2 and a match at
                        // index 0, continuing to index 1 would read past the end.
                        break;
                    }
                }
            } finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Same steps as add_CustomButtonClick, storing the handler in the print-complete field.
        /// </summary>
        public void add_PrintComplete(__Preview_PrintCompleteEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                // Create a new sink helper and hook it up.
                __Preview_SinkHelper oSinkHelper = new __Preview_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(oSinkHelper, out cookie);
                oSinkHelper.m_dwCookie = cookie;
                oSinkHelper.m_PrintCompleteDelegate = handler;

                this.m_aEventSinkHelpers.Add(oSinkHelper);
            } finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Same search as remove_CustomButtonClick, matching only the print-complete field.
        /// </summary>
        public void remove_PrintComplete(__Preview_PrintCompleteEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers == null) {
                    return;
                }

                // Look for the helper that is responsible for this event handler.
                int count = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (index = 0; index < count; index++) {
                    __Preview_SinkHelper oSinkHelper = (__Preview_SinkHelper)(this.m_aEventSinkHelpers[index]);
                    if (oSinkHelper.m_PrintCompleteDelegate != null && oSinkHelper.m_PrintCompleteDelegate.Equals(handler)) {
                        // Remove this helper from our list
                        this.m_aEventSinkHelpers.RemoveAt(index);

                        // Unhook the connection point.
                        this.m_ConnectionPoint.Unadvise(oSinkHelper.m_dwCookie);

                        // If this is the last one, then we should release the CP.
                        if (count <= 1) {
                            global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            } finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Same steps as add_CustomButtonClick, storing the handler in the print-cancel field.
        /// </summary>
        public void add_PrintCancel(__Preview_PrintCancelEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                // Create a new sink helper and hook it up.
                __Preview_SinkHelper oSinkHelper = new __Preview_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(oSinkHelper, out cookie);
                oSinkHelper.m_dwCookie = cookie;
                oSinkHelper.m_PrintCancelDelegate = handler;

                this.m_aEventSinkHelpers.Add(oSinkHelper);
            } finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Same search as remove_CustomButtonClick, matching only the print-cancel field.
        /// </summary>
        public void remove_PrintCancel(__Preview_PrintCancelEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers == null) {
                    return;
                }

                // Look for the helper that is responsible for this event handler.
                int count = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (index = 0; index < count; index++) {
                    __Preview_SinkHelper oSinkHelper = (__Preview_SinkHelper)(this.m_aEventSinkHelpers[index]);
                    if (oSinkHelper.m_PrintCancelDelegate != null && oSinkHelper.m_PrintCancelDelegate.Equals(handler)) {
                        // Remove this helper from our list
                        this.m_aEventSinkHelpers.RemoveAt(index);

                        // Unhook the connection point.
                        this.m_ConnectionPoint.Unadvise(oSinkHelper.m_dwCookie);

                        // If this is the last one, then we should release the CP.
                        if (count <= 1) {
                            global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            } finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Set once by the constructor and used only by Init to look up the connection point.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer = null;
        /// <summary>
        /// Null exactly when m_ConnectionPoint is null; otherwise holds every advised helper in the
        /// order added.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers = null;
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint = null;

        /// <summary>
        /// Called only under the lock when the connection point is null.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint oConnectionPoint = null;
            // Identifies the event interface whose connection point the container is asked for.
            System.Guid eventInterfaceId = new System.Guid(new byte[] { 127, 185, 75, 69, 138, 78, 41, 73, 156, 195, 209, 8, 163, 133, 115, 199 });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventInterfaceId, out oConnectionPoint);
            this.m_ConnectionPoint = oConnectionPoint;

            // A new list replaces any earlier one, which the last remove already set to null.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// The cast throws InvalidCastException at once for a non-null object that does not
        /// implement IConnectionPointContainer.
        /// </summary>
        public __Preview_EventProvider(object container) {
            this.m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container;
        }
        /// <summary>
        /// SuppressFinalize after Cleanup stops the finalizer from running for an instance already
        /// disposed.
        /// </summary>
        public void Dispose() {
            this.Cleanup();
            System.GC.SuppressFinalize(this);
        }
    }
}
