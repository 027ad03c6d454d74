namespace Xceed.SmartUI.UIStyle
{
    /// <summary>
    /// Direction in which a gradient skin blends its two colors.
    /// </summary>
    public enum GradientStyle
    {
        Vertical,
        Horizontal,
        DiagonalUp,
        DiagonalDown
    }
}
