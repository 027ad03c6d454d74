namespace PrintPreview5
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Events of the preview control. The runtime hands each add and remove to
    /// __Preview_EventProvider, which hooks a sink helper to the component's __Preview source.
    /// </summary>
    [ComEventInterface(typeof(__Preview), typeof(__Preview_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface __Preview_Event
    {
        event __Preview_CustomButtonClickEventHandler CustomButtonClick;
        event __Preview_PrintCompleteEventHandler PrintComplete;
        event __Preview_PrintCancelEventHandler PrintCancel;
    }
}
