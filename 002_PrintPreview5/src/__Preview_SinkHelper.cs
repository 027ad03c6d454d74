namespace PrintPreview5
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The sink that __Preview_EventProvider advises for one handler: only the delegate of the
    /// event it was made for is set, so the component's other events pass it by.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class __Preview_SinkHelper : __Preview
    {
        public int m_dwCookie;
        public __Preview_CustomButtonClickEventHandler m_CustomButtonClickDelegate;
        public __Preview_PrintCompleteEventHandler m_PrintCompleteDelegate;
        public __Preview_PrintCancelEventHandler m_PrintCancelDelegate;

        public void CustomButtonClick()
        {
            if (m_CustomButtonClickDelegate != null)
            {
                m_CustomButtonClickDelegate();
            }
        }

        public void PrintComplete()
        {
            if (m_PrintCompleteDelegate != null)
            {
                m_PrintCompleteDelegate();
            }
        }

        public void PrintCancel()
        {
            if (m_PrintCancelDelegate != null)
            {
                m_PrintCancelDelegate();
            }
        }
    }
}
