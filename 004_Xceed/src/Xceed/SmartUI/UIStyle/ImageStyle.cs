namespace Xceed.SmartUI.UIStyle
{
    /// <summary>
    /// How a theme's bitmap is sized to its target.
    /// </summary>
    public enum ImageStyle
    {
        Stretch,
        Tile,
        TrueSize
    }
}
