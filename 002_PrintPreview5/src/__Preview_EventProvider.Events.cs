/*
 * Maps the three __Preview_Event events onto the add and remove methods of the other partial half,
 * and adds Cleanup, which detaches every registered sink helper at once when the provider is
 * disposed.
 */
namespace PrintPreview5 {
    internal sealed partial class __Preview_EventProvider {
        // The events of __Preview_Event go to the add and remove methods of the other half.
        event __Preview_CustomButtonClickEventHandler __Preview_Event.CustomButtonClick {
            add { this.add_CustomButtonClick(value); }
            remove { this.remove_CustomButtonClick(value); }
        }
        event __Preview_PrintCompleteEventHandler __Preview_Event.PrintComplete {
            add { this.add_PrintComplete(value); }
            remove { this.remove_PrintComplete(value); }
        }
        event __Preview_PrintCancelEventHandler __Preview_Event.PrintCancel {
            add { this.add_PrintCancel(value); }
            remove { this.remove_PrintCancel(value); }
        }
        /// <summary>
        /// Called by Dispose, as in the wheel mouse provider.
        /// </summary>
        public void Cleanup() {
            // Null means nothing is hooked up, and the helper list is then null too.
            if (this.m_ConnectionPoint == null) {
                return;
            }
            int count = this.m_aEventSinkHelpers.Count;
            // Helpers of all three events share this list; each was advised with its own cookie.
            for (int index = 0; index < count; index++) {
                __Preview_SinkHelper oSinkHelper = (__Preview_SinkHelper)(this.m_aEventSinkHelpers[index]);
                this.m_ConnectionPoint.Unadvise(oSinkHelper.m_dwCookie);
            }
            global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
            // Clearing both fields lets a later add run Init again.
            this.m_ConnectionPoint = null;
            this.m_aEventSinkHelpers = null;
        }
    }
}
