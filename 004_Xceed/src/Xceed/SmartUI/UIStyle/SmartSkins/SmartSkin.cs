using System;
using System.Drawing;

namespace Xceed.SmartUI.UIStyle.SmartSkins
{
	/// <summary>
	/// Base class for SmartSkins
	/// </summary>
    public abstract class SmartSkin : IDisposable
	{
        /// <summary>
        /// Does the drawing of the SmartSkin (this method must be overridden to perform drawing)
        /// </summary>
        /// <param name="graphics">Graphics object</param>
        /// <param name="rectangle">Rectangle to perform drawing</param>
        /// <param name="opacity">Opacity to draw with (0.0-1.0)</param>
        public abstract void Draw(Graphics graphics, Rectangle rectangle, double opacity);

        /// <summary>
        /// Dispose of object (should be overridden and used if necessary)
        /// </summary>
        public virtual void Dispose() { }

        /// <summary>
        /// Do the drawing of the SmartSkin, but outside of the Paint method
        /// </summary>
        /// <param name="graphics">Graphics object</param>
        /// <param name="rectangle">Rectangle to perform drawing</param>
        /// <param name="opacity">Opacity to draw with (0.0-1.0)</param>
        public void DoDraw(Graphics graphics, Rectangle rectangle, double opacity)
        {
            Point offset = rectangle.Location;

            Rectangle calibratedRect = new Rectangle(Point.Empty, rectangle.Size);

            // need to translate to apply to given rect
            if (offset != Point.Empty)
                graphics.TranslateTransform(offset.X, offset.Y);

            // Draw with calibrated rectangle (i.e. starting from zero, but with the correct size)
            Draw(graphics, calibratedRect, opacity);

            // Remove temporary translate offset
            if (offset != Point.Empty)
                graphics.TranslateTransform(-offset.X, -offset.Y);
        }
	}
}
