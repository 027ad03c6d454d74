namespace PrintPreview5 {
    internal sealed partial class __class_WheelMouse_EventProvider {
        // The events of __class_WheelMouse_Event go to the add and remove methods of the other half.
        event __class_WheelMouse_MouseUpEventHandler __class_WheelMouse_Event.MouseUp {
            add { this.add_MouseUp(value); }
            remove { this.remove_MouseUp(value); }
        }
        event __class_WheelMouse_MouseDownEventHandler __class_WheelMouse_Event.MouseDown {
            add { this.add_MouseDown(value); }
            remove { this.remove_MouseDown(value); }
        }
        /// <summary>
        /// Called by Dispose: unadvises every helper still hooked up, then releases the connection
        /// point and clears both fields. Nothing is hooked up while the connection point is null.
        /// </summary>
        public void Cleanup() {
            if (this.m_ConnectionPoint == null) {
                return;
            }
            int count = this.m_aEventSinkHelpers.Count;
            for (int index = 0; index < count; index++) {
                __class_WheelMouse_SinkHelper oSinkHelper = (__class_WheelMouse_SinkHelper)(this.m_aEventSinkHelpers[index]);
                this.m_ConnectionPoint.Unadvise(oSinkHelper.m_dwCookie);
            }
            global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
            this.m_ConnectionPoint = null;
            this.m_aEventSinkHelpers = null;
        }
    }
}
