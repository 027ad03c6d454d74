/*
 * Each instance forwards to one delegate; the provider sets only one delegate field per helper.
 */
namespace PrintPreview5
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The sink that __class_WheelMouse_EventProvider advises for one handler; X and Y pass on
    /// unchanged.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class __class_WheelMouse_SinkHelper : __class_WheelMouse
    {
        /// <summary>
        /// Kept from Advise so Unadvise detaches exactly this sink.
        /// </summary>
        public int m_dwCookie;
        public __class_WheelMouse_MouseUpEventHandler m_MouseUpDelegate;
        public __class_WheelMouse_MouseDownEventHandler m_MouseDownDelegate;

        public void MouseUp(short X, short Y)
        {
            // A helper made for MouseDown has no MouseUp delegate, so nothing runs here.
            if (m_MouseUpDelegate != null)
            {
                m_MouseUpDelegate(X, Y);
            }
        }

        public void MouseDown(short X, short Y)
        {
            if (m_MouseDownDelegate != null)
            {
                m_MouseDownDelegate(X, Y);
            }
        }
    }
}
