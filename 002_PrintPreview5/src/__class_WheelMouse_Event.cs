namespace PrintPreview5
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Events of the wheel mouse hook. The runtime hands each add and remove to
    /// __class_WheelMouse_EventProvider, which hooks a sink helper to the __class_WheelMouse source.
    /// </summary>
    [ComEventInterface(typeof(__class_WheelMouse), typeof(__class_WheelMouse_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface __class_WheelMouse_Event
    {
        event __class_WheelMouse_MouseUpEventHandler MouseUp;
        event __class_WheelMouse_MouseDownEventHandler MouseDown;
    }
}
