/*
 * Connects MouseUp and MouseDown handlers to the COM source's connection point. The first add
 * calls Init, which finds the connection point on the container from the constructor and makes the
 * helper list. Each add then advises a new sink helper that holds only that handler. Each remove
 * finds the first helper holding an equal delegate, unadvises it, and releases the connection
 * point when the list empties. Every add and remove locks on the provider. The connection point
 * and the list are null together until the first add and again after the last remove or Cleanup.
 */
namespace PrintPreview5 {
    internal sealed partial class __class_WheelMouse_EventProvider : __class_WheelMouse_Event, System.IDisposable {
        /// <summary>
        /// Each call makes its own helper, so adding the same handler twice advises twice and takes
        /// two removes to undo.
        /// </summary>
        public void add_MouseUp(__class_WheelMouse_MouseUpEventHandler handler) {
            // The lock keeps the connection point and the helper list in step when adds and
            // removes run on several threads.
            global::System.Threading.Monitor.Enter(this);
            try {
                // Covers both the first add after construction and the first add after the last
                // handler was removed; in both cases Init finds the connection point again.
                if (m_ConnectionPoint == null) {
                    Init();
                }
                // Create a new sink helper and hook it up.
                __class_WheelMouse_SinkHelper oSinkHelper = new __class_WheelMouse_SinkHelper();
                int cookie = 0;
                // Advise returns the cookie that Unadvise needs later. The helper joins the list
                // only after Advise returns, so a failed Advise adds nothing.
                this.m_ConnectionPoint.Advise(oSinkHelper, out cookie);
                oSinkHelper.m_dwCookie = cookie;
                // Only the MouseUp delegate is set. The helper's MouseDown delegate stays null, so
                // remove_MouseDown skips this helper.
                oSinkHelper.m_MouseUpDelegate = handler;

                this.m_aEventSinkHelpers.Add(oSinkHelper);
            } finally {
                // Runs even when Init or Advise throws, so the lock is always released.
                global::System.Threading.Monitor.Exit(this);
            }
        }
        public void remove_MouseUp(__class_WheelMouse_MouseUpEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                // A null list means no handler is hooked up, so there is nothing to remove.
                if (this.m_aEventSinkHelpers == null) {
                    return;
                }

                // Look for the helper that is responsible for this event handler.
                int count = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (index = 0; index < count; index++) {
                    __class_WheelMouse_SinkHelper oSinkHelper = (__class_WheelMouse_SinkHelper)(this.m_aEventSinkHelpers[index]);
                    // Delegate Equals compares target and method, so an equal delegate instance
                    // still matches. Only the first match is removed, because of the break below.
                    if (oSinkHelper.m_MouseUpDelegate != null && oSinkHelper.m_MouseUpDelegate.Equals(handler)) {
                        // Remove this helper from our list
                        this.m_aEventSinkHelpers.RemoveAt(index);

                        // Unhook the connection point.
                        this.m_ConnectionPoint.Unadvise(oSinkHelper.m_dwCookie);

                        // If this is the last one, then we should release the CP.
                        if (count <= 1) {
                            // count was read before RemoveAt. For example, count 1 leaves an empty
                            // list, so the connection point is released and both fields are
                            // cleared.
                            global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        // Leaving here also stops the loop from indexing past the list that
                        // RemoveAt has just shortened.
                        break;
                    }
                }
            } finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        public void add_MouseDown(__class_WheelMouse_MouseDownEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                // Create a new sink helper and hook it up.
                __class_WheelMouse_SinkHelper oSinkHelper = new __class_WheelMouse_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(oSinkHelper, out cookie);
                oSinkHelper.m_dwCookie = cookie;
                // Only the MouseDown delegate is set, so remove_MouseUp never matches this helper.
                oSinkHelper.m_MouseDownDelegate = handler;

                this.m_aEventSinkHelpers.Add(oSinkHelper);
            } finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        public void remove_MouseDown(__class_WheelMouse_MouseDownEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers == null) {
                    return;
                }

                // Look for the helper that is responsible for this event handler.
                int count = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (index = 0; index < count; index++) {
                    __class_WheelMouse_SinkHelper oSinkHelper = (__class_WheelMouse_SinkHelper)(this.m_aEventSinkHelpers[index]);
                    // Same match rule as remove_MouseUp, but on the MouseDown delegate.
                    if (oSinkHelper.m_MouseDownDelegate != null && oSinkHelper.m_MouseDownDelegate.Equals(handler)) {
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
        /// The COM object given to the constructor; Init asks it for the connection point each time
        /// one is needed.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer = null;
        /// <summary>
        /// Holds one helper per advised handler, for either event; Cleanup and the remove methods
        /// unadvise each helper by its cookie.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers = null;
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint = null;

        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint oConnectionPoint = null;
            // The IID of the event source interface whose connection point is looked up.
            System.Guid eventInterfaceId = new System.Guid(new byte[] { 87, 80, 80, 170, 153, 44, 174, 66, 182, 181, 168, 188, 52, 53, 231, 216 });
            // If the lookup throws, neither field is set, and the exception passes out through the
            // add method after the lock is released.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventInterfaceId, out oConnectionPoint);
            this.m_ConnectionPoint = oConnectionPoint;

            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// The cast runs at construction, so a container without IConnectionPointContainer fails
        /// here rather than on the first add.
        /// </summary>
        public __class_WheelMouse_EventProvider(object container) {
            this.m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container;
        }
        public void Dispose() {
            // Cleanup unadvises every helper and releases the connection point now. The class has
            // no finalizer, so SuppressFinalize changes nothing.
            this.Cleanup();
            System.GC.SuppressFinalize(this);
        }
    }
}
