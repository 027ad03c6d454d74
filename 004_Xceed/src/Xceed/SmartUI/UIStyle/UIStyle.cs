namespace Xceed.SmartUI.UIStyle
{
    /// <summary>
    /// The look that items are painted with.
    /// </summary>
    public enum UIStyle
    {
        Classic,
        Office2003,
        WindowsXP
    }
}
