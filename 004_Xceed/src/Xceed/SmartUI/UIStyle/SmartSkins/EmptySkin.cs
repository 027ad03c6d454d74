using System.Drawing;

namespace Xceed.SmartUI.UIStyle.SmartSkins
{
	/// <summary>
	/// SmartSkin that uses no content for drawing
	/// </summary>
	public class EmptySkin : SmartSkin
	{
        /// <summary>
        /// Draw an empty skin
        /// </summary>
        /// <param name="graphics">Graphics object to draw with</param>
        /// <param name="rectangle">Rectangle to draw to</param>
        public void Draw(Graphics graphics, Rectangle rectangle)
        {
        }

        /// <summary>
        /// Draw an empty skin
        /// </summary>
        /// <param name="graphics">Graphics object to draw with</param>
        /// <param name="rectangle">Rectangle to draw to</param>
        /// <param name="opacity">Opacity to draw with (0.0-1.0)</param>
        public override void Draw(Graphics graphics, Rectangle rectangle, double opacity)
        {
        }
	}
}
