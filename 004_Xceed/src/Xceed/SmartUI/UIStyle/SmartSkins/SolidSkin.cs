using System.Drawing;

namespace Xceed.SmartUI.UIStyle.SmartSkins
{
    /// <summary>
    /// SmartSkin that provides solid color fill and line borders
    /// </summary>
    public class SolidSkin : SmartSkin
    {
        private Color m_solidBorderColor = Color.Empty;
        private Color m_solidFillColor = Color.Empty;
        private Borders m_solidBorders = Borders.All;

        /// <summary>
        /// Initialize a new instance of Solid Skin
        /// </summary>
        /// <param name="borderColor">Border color</param>
        /// <param name="fillColor">Fill color</param>
        public SolidSkin(Color borderColor, Color fillColor)
            : base()
        {
            m_solidBorderColor = borderColor;
            m_solidFillColor = fillColor;
        }

        /// <summary>
        /// Initialize a new instance of Solid Skin
        /// </summary>
        /// <param name="borderColor">Border color</param>
        /// <param name="fillColor">Fill color</param>
        /// <param name="borders">Which borders to draw</param>
        public SolidSkin(Color borderColor, Color fillColor, Borders borders)
            : base()
        {
            m_solidBorderColor = borderColor;
            m_solidFillColor = fillColor;
            m_solidBorders = borders;
        }

        /// <summary>
        /// Perform drawing of the SmartSkin
        /// </summary>
        /// <param name="graphics">Graphics object to draw with</param>
        /// <param name="rectangle">Rectangle to draw to</param>
        /// <param name="opacity">Opacity to draw with (0.0-1.0)</param>
        public override void Draw(Graphics graphics, Rectangle rectangle, double opacity)
        {
            bool drawLeft = true;
            bool drawRight = true;
            bool drawTop = true;
            bool drawBottom = true;

            // Calculate which sides of border to draw
            if (m_solidBorders != Borders.All)
            {
                if ((m_solidBorders & Borders.Top) != Borders.Top)
                    drawTop = false;

                if ((m_solidBorders & Borders.Bottom) != Borders.Bottom)
                    drawBottom = false;

                if ((m_solidBorders & Borders.Left) != Borders.Left)
                    drawLeft = false;

                if ((m_solidBorders & Borders.Right) != Borders.Right)
                    drawRight = false;
            }

            // Draw background first
            if (!rectangle.IsEmpty)
            {
                ThemePaint.FillRectangle(m_solidFillColor, graphics, rectangle, opacity);

                // Draw border on top
                if (drawTop)
                    ThemePaint.DrawLine(m_solidBorderColor,
                                        new Point(rectangle.Left, rectangle.Top),
                                        new Point(rectangle.Right - 1, rectangle.Top),
                                        graphics, opacity);

                // Draw border on bottom
                if (drawBottom)
                    ThemePaint.DrawLine(m_solidBorderColor,
                                        new Point(rectangle.Left, rectangle.Bottom - 1),
                                        new Point(rectangle.Right - 1, rectangle.Bottom - 1),
                                        graphics, opacity);

                // Draw border on left
                if (drawLeft)
                    ThemePaint.DrawLine(m_solidBorderColor,
                                        new Point(rectangle.Left, rectangle.Top),
                                        new Point(rectangle.Left, rectangle.Bottom - 1),
                                        graphics, opacity);

                // Draw border on right
                if (drawRight)
                    ThemePaint.DrawLine(m_solidBorderColor,
                                        new Point(rectangle.Right - 1, rectangle.Top),
                                        new Point(rectangle.Right - 1, rectangle.Bottom - 1),
                                        graphics, opacity);
            }
        }
    }
}
