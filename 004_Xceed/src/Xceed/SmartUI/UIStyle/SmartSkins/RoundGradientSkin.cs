using System.Drawing;
using System.Drawing.Drawing2D;

namespace Xceed.SmartUI.UIStyle.SmartSkins
{
	/// <summary>
	/// SmartSkin that supports rounded borders with gradient fill
	/// </summary>
    public class RoundGradientSkin : SmartSkin
    {
        /// <summary>
        /// Initialize a new instance of the RoundGradientSkin
        /// </summary>
        /// <param name="gradientColor1">Start gradient color</param>
        /// <param name="gradientColor2">End gradient color</param>
        /// <param name="style">Gradient drawing style</param>
        public RoundGradientSkin(Color gradientColor1, Color gradientColor2, GradientStyle style)
            : this(gradientColor1, gradientColor2, style, Color.Empty)
        {
        }

        /// <summary>
        /// Initialize a new instance of the RoundGradientSkin
        /// </summary>
        /// <param name="gradientColor1">Start gradient color</param>
        /// <param name="gradientColor2">End gradient color</param>
        /// <param name="style">Gradient drawing style</param>
        /// <param name="shadowColor">Extra bottom shadow color</param>
        public RoundGradientSkin(Color gradientColor1, Color gradientColor2, GradientStyle style, Color shadowColor)
            : this(gradientColor1, gradientColor2, style, 3, shadowColor)
        {
        }

        /// <summary>
        /// Initialize a new instance of the RoundGradientSkin class
        /// </summary>
        /// <param name="gradientColor1">First color of gradient</param>
        /// <param name="gradientColor2">Second color of gradient</param>
        /// <param name="style">Gradient style</param>
        /// <param name="radius">Radius of rounded corners</param>
        /// <param name="shadowColor">Shadow color below rounded corners</param>
        public RoundGradientSkin(Color gradientColor1, Color gradientColor2, GradientStyle style, int radius, Color shadowColor)
            : base()
        {
            m_color1 = gradientColor1;
            m_color2 = gradientColor2;
            m_shadowColor = shadowColor;
            m_gradientStyle = style;
            m_radius = radius;
        }

        /// <summary>
        /// Do the drawing for the round gradient skin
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
            Rectangle r2 = rectangle;

            // If we have shadow color then we need extra space for bottom
            if (!m_shadowColor.IsEmpty)
                r2.Height -= 1;

            switch (m_gradientStyle)
            {
                case GradientStyle.Vertical:
                    start = new Point(r2.Left + (r2.Width / 2), r2.Top);
                    end = new Point(r2.Left + (r2.Width / 2), r2.Bottom);
                    break;
                case GradientStyle.Horizontal:
                    start = new Point(r2.Left, r2.Top + (r2.Width / 2));
                    end = new Point(r2.Right, r2.Top + (r2.Width / 2));
                    break;
                case GradientStyle.DiagonalUp:
                    start = r2.Location;
                    end = new Point(r2.Right, r2.Bottom);
                    break;
                case GradientStyle.DiagonalDown:
                    start = new Point(r2.Right, r2.Top);
                    end = new Point(r2.Left, r2.Bottom);
                    break;
            }

            // Rounded gradient shading
            if (alpha == 255)
            {
                using (GraphicsPath roundRect = CreateRoundRect(r2, m_radius))
                {
                    using (LinearGradientBrush buttonBrush = new LinearGradientBrush(start, end, m_color1, m_color2))
                    {
                        SmoothingMode oldSmooth = graphics.SmoothingMode;
                        graphics.SmoothingMode = SmoothingMode.HighQuality;
                        graphics.FillPath(buttonBrush, roundRect);
                        graphics.SmoothingMode = oldSmooth;
                    }
                }
            }
            else
            {
                using (GraphicsPath roundRect = CreateRoundRect(r2, m_radius))
                {
                    using (LinearGradientBrush buttonBrush = new LinearGradientBrush(start, end, Color.FromArgb(m_color1.A * alpha / 255, m_color1), Color.FromArgb(m_color2.A * alpha / 255, m_color2)))
                    {
                        SmoothingMode oldSmooth = graphics.SmoothingMode;
                        graphics.SmoothingMode = SmoothingMode.AntiAlias;
                        graphics.FillPath(buttonBrush, roundRect);
                        graphics.SmoothingMode = oldSmooth;
                    }
                }
            }

            // Do we paint a bottom line
            if (!m_shadowColor.IsEmpty)
            {
                using (Pen shadowPen = new Pen(Color.FromArgb(m_shadowColor.A * alpha / 255, m_shadowColor)))
                {
                    graphics.DrawLine(shadowPen, rectangle.X + m_radius, rectangle.Bottom - 1, rectangle.Right - m_radius, rectangle.Bottom - 1);
                }
            }
        }

        /// <summary>
        /// Helper method for creating rounded rectangles paths
        /// </summary>
        /// <param name="rect">Rectangle to become rounded</param>
        /// <param name="radius">Rounding radius</param>
        /// <returns>Graphics path containing rounded rectangle</returns>
        private GraphicsPath CreateRoundRect(Rectangle rect, float radius)
        {
            GraphicsPath roundRect = new GraphicsPath();

            // Top-Left rounding
            roundRect.AddLine(rect.X + radius, rect.Y, rect.X + rect.Width - (radius * 2), rect.Y);

            // Top-Right rounding
            roundRect.AddArc(rect.X + rect.Width - (radius * 2), rect.Y, radius * 2, radius * 2, 270, 90);
            roundRect.AddLine(rect.X + rect.Width, rect.Y + radius, rect.X + rect.Width, rect.Y + rect.Height - (radius * 2));

            // Bottom-Right rounding
            roundRect.AddArc(rect.X + rect.Width - (radius * 2), rect.Y + rect.Height - (radius * 2), radius * 2, radius * 2, 0, 90);
            roundRect.AddLine(rect.X + rect.Width - (radius * 2), rect.Y + rect.Height, rect.X + radius, rect.Y + rect.Height);

            // Bottom-Left rounding
            roundRect.AddArc(rect.X, rect.Y + rect.Height - (radius * 2), radius * 2, radius * 2, 90, 90);
            roundRect.AddLine(rect.X, rect.Y + rect.Height - (radius * 2), rect.X, rect.Y + radius);
            roundRect.AddArc(rect.X, rect.Y, radius * 2, radius * 2, 180, 90);
            roundRect.CloseFigure();

            return roundRect;
        }

        private Color m_color1 = Color.Empty;
        private Color m_color2 = Color.Empty;
        private Color m_shadowColor = Color.Empty;
        private GradientStyle m_gradientStyle = GradientStyle.DiagonalUp;
        private int m_radius = 0;
    }
}
