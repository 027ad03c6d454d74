using System.Drawing;
using System.Drawing.Drawing2D;

namespace Xceed.SmartUI.UIStyle.SmartSkins
{
	/// <summary>
	/// SmartSkin that supports a gradient fill
	/// </summary>
	public class GradientSkin : SmartSkin
	{
        /// <summary>
        /// Initialize a new instance of the GradientSkin class
        /// </summary>
        /// <param name="gradientColor">
        /// End gradient color, start gradient color is fully transparent
        /// </param>
        public GradientSkin(Color gradientColor)
            : base()
        {
            m_color1 = gradientColor;
            m_color2 = Color.FromArgb(0, gradientColor);
        }

        /// <summary>
        /// Initialize a new instance of the GradientSkin class
        /// </summary>
        /// <param name="gradientColor1">Start gradient color</param>
        /// <param name="gradientColor2">End gradient color</param>
        public GradientSkin(Color gradientColor1, Color gradientColor2)
            : base()
        {
            m_color1 = gradientColor1;
            m_color2 = gradientColor2;
        }

		/// <summary>
		/// Initialize a new instance of the GradientSkin
		/// </summary>
		/// <param name="gradientColor1">Start gradient color</param>
		/// <param name="gradientColor2">End gradient color</param>
		/// <param name="style">Gradient drawing style</param>
        public GradientSkin(Color gradientColor1, Color gradientColor2, GradientStyle style)
            : base()
        {
            m_color1 = gradientColor1;
            m_color2 = gradientColor2;
			m_gradientStyle = style;
        }

        /// <summary>
        /// Perform drawing of the SmartSkin
        /// </summary>
        /// <param name="graphics">Graphics object to draw with</param>
        /// <param name="rectangle">Rectangle to draw to</param>
        /// <param name="opacity">Opacity to draw with (0.0-1.0)</param>
        public override void Draw(Graphics graphics, Rectangle rectangle, double opacity)
        {
            int alpha = ThemePaint.OpacityToAlpha(opacity);

            // Get correct point (start/end) based on gradient style
            Point start = Point.Empty;
            Point end = Point.Empty;

            switch(m_gradientStyle)
            {
                case GradientStyle.Vertical:
                    start = new Point(rectangle.Left + (rectangle.Width / 2), rectangle.Top);
                    end = new Point(rectangle.Left + (rectangle.Width / 2), rectangle.Bottom);
                    break;
                case GradientStyle.Horizontal:
                    start = new Point(rectangle.Left, rectangle.Top + (rectangle.Width / 2));
                    end = new Point(rectangle.Right, rectangle.Top + (rectangle.Width / 2));
                    break;
                case GradientStyle.DiagonalUp:
                    start = rectangle.Location;
                    end = new Point(rectangle.Right, rectangle.Bottom);
                    break;
                case GradientStyle.DiagonalDown:
                    start = new Point(rectangle.Right, rectangle.Top);
                    end = new Point(rectangle.Left, rectangle.Bottom);
                    break;
            }

            if (alpha == 255)
            {
                using (LinearGradientBrush gradientBrush = new LinearGradientBrush(start, end, m_color1, m_color2))
                {
                    graphics.FillRectangle(gradientBrush, rectangle);
                }
            }
            else
            {
                using (LinearGradientBrush gradientBrush = new LinearGradientBrush(start, end, Color.FromArgb(m_color1.A * alpha / 255, m_color1), Color.FromArgb(m_color2.A * alpha / 255, m_color2)))
                {
                    graphics.FillRectangle(gradientBrush, rectangle);
                }
            }
        }

        private Color m_color1 = Color.Empty;
        private Color m_color2 = Color.Empty;
        private GradientStyle m_gradientStyle = GradientStyle.DiagonalUp;    
	}
}
