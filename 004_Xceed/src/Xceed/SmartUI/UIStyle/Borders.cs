using System;

namespace Xceed.SmartUI.UIStyle
{
    /// <summary>
    /// Sides of a rectangle on which a border is drawn.
    /// </summary>
    [Flags]
    public enum Borders
    {
        Top = 1,
        Bottom = 2,
        Left = 4,
        Right = 8,
        All = Top | Bottom | Left | Right
    }
}
