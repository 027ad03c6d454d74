using System.Drawing;
using System.Drawing.Drawing2D;

namespace Xceed.SmartUI.UIStyle.SmartSkins
{
	/// <summary>
	/// SmartSkin for a chevron ('>' or to the right) arrow
	/// </summary>
    public class ChevronSkin : SmartSkin
    {
        private Color m_color1 = Color.Empty;
        private Color m_color2 = Color.Empty;
        private const int Diameter = 17;

        /// <summary>
        /// Initialize a new instance of the ChevronSkin class
        /// </summary>
        public ChevronSkin()
            : base()
        {
        }

        /// <summary>
        /// Initialize a new instance of the ChevronSkin class
        /// </summary>
        /// <param name="gradientColor1">First color of gradient</param>
        /// <param name="gradientColor2">Second color of gradient</param>
        public ChevronSkin(Color gradientColor1, Color gradientColor2)
            : base()
        {
            m_color1 = gradientColor1;
            m_color2 = gradientColor2;
        }

        /// <summary>
        /// Draw a gradient circle centered in the rectangle with a '>' arrow in it
        /// </summary>
        /// <param name="graphics">Graphics object to draw with</param>
        /// <param name="rectangle">Rectangle to draw to</param>
        /// <param name="opacity">Opacity to draw with (0.0-1.0)</param>
        public override void Draw(Graphics graphics, Rectangle rectangle, double opacity)
        {
            if (m_color1.IsEmpty && m_color2.IsEmpty)
                return;

            int alpha = ThemePaint.OpacityToAlpha(opacity);
            Rectangle circle = new Rectangle(rectangle.X + (rectangle.Width - Diameter) / 2,
                                             rectangle.Y + (rectangle.Height - Diameter) / 2,
                                             Diameter, Diameter);

            using (LinearGradientBrush circleBrush = new LinearGradientBrush(circle,
                       Color.FromArgb(m_color1.A * alpha / 255, m_color1),
                       Color.FromArgb(m_color2.A * alpha / 255, m_color2),
                       LinearGradientMode.Vertical))
            {
                SmoothingMode oldSmooth = graphics.SmoothingMode;
                graphics.SmoothingMode = SmoothingMode.AntiAlias;
                graphics.FillEllipse(circleBrush, circle);
                graphics.SmoothingMode = oldSmooth;
            }

            // '>' arrow in the first color, its tip at the center of the circle
            Point tip = new Point(circle.X + Diameter / 2 + 2, circle.Y + Diameter / 2);
            ThemePaint.DrawLine(m_color1, new Point(tip.X - 4, tip.Y - 4), tip, graphics, opacity);
            ThemePaint.DrawLine(m_color1, new Point(tip.X - 4, tip.Y + 4), tip, graphics, opacity);
        }
    }
}
