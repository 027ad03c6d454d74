using System;
using System.Drawing;

namespace Xceed.SmartUI.UIStyle
{
    /// <summary>
    /// Painting helpers that draw a color at an opacity (0.0-1.0).
    /// </summary>
    internal static class ThemePaint
    {
        /// <summary>
        /// Alpha (0-255) for an opacity (0.0-1.0); 1.0 gives exactly 255.
        /// </summary>
        public static int OpacityToAlpha(double opacity)
        {
            return (int)Math.Round(Math.Max(0d, Math.Min(1d, opacity)) * 255d);
        }

        /// <summary>
        /// Fill a rectangle with a color whose own alpha is scaled by the opacity
        /// </summary>
        public static void FillRectangle(Color color, Graphics graphics, Rectangle rectangle, double opacity)
        {
            using (SolidBrush brush = new SolidBrush(Color.FromArgb(color.A * OpacityToAlpha(opacity) / 255, color)))
            {
                graphics.FillRectangle(brush, rectangle);
            }
        }

        /// <summary>
        /// Draw a 1 pixel line, both end points included, with a color whose own alpha is scaled by the opacity
        /// </summary>
        public static void DrawLine(Color color, Point from, Point to, Graphics graphics, double opacity)
        {
            using (Pen pen = new Pen(Color.FromArgb(color.A * OpacityToAlpha(opacity) / 255, color)))
            {
                graphics.DrawLine(pen, from, to);
            }
        }
    }
}
