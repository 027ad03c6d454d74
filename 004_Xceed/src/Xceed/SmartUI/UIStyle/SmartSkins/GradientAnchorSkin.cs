using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace Xceed.SmartUI.UIStyle.SmartSkins
{
    /// <summary>
    /// SmartSkin that supports Anchor type bip drawing
    /// </summary>
    public class GradientAnchorSkin : GradientSkin
    {
        private const int AnchorSize = 1;
        private Color m_anchorColor = Color.Empty;
        private AnchorStyles m_anchorPosition = AnchorStyles.None;

        /// <summary>
        /// Initialize a new instance of the GradientAnchorSkin
        /// </summary>
        /// <param name="gradientColor1">Start gradient color</param>
        /// <param name="gradientColor2">End gradient color</param>
        /// <param name="style">Gradient drawing style</param>
        /// <param name="anchorPosition">Position for anchor bip</param>
        /// <param name="anchorColor">Color to use for anchor bip</param>
        public GradientAnchorSkin(Color gradientColor1, Color gradientColor2,
            GradientStyle style, AnchorStyles anchorPosition, Color anchorColor)
            : base(gradientColor1, gradientColor2, style)
        {
            m_anchorPosition = anchorPosition;
            m_anchorColor = anchorColor;
        }

        /// <summary>
        /// Perform drawing of the SmartSkin
        /// </summary>
        /// <param name="graphics">Graphics object to draw with</param>
        /// <param name="rectangle">Rectangle to draw to</param>
        /// <param name="opacity">Opacity to draw with (0.0-1.0)</param>
        public override void Draw(Graphics graphics, Rectangle rectangle, double opacity)
        {
            Rectangle remaining = rectangle;

            using (Pen anchorPen = new Pen(Color.FromArgb(m_anchorColor.A * ThemePaint.OpacityToAlpha(opacity) / 255, m_anchorColor), AnchorSize))
            {
                switch (m_anchorPosition)
                {
                    case AnchorStyles.Bottom:
                        remaining = new Rectangle(rectangle.Location, new Size(rectangle.Width, rectangle.Height - AnchorSize));
                        graphics.DrawLine(anchorPen, rectangle.X, rectangle.Bottom - AnchorSize, rectangle.Right - 1, rectangle.Bottom - AnchorSize);
                        break;

                    case AnchorStyles.Left:
                        remaining = new Rectangle(new Point(rectangle.X + AnchorSize, rectangle.Y), new Size(rectangle.Width - AnchorSize, rectangle.Height));
                        graphics.DrawLine(anchorPen, rectangle.X, rectangle.Y, rectangle.X, rectangle.Bottom - 1);
                        break;

                    case AnchorStyles.Right:
                        remaining = new Rectangle(rectangle.Location, new Size(rectangle.Width - AnchorSize, rectangle.Height));
                        graphics.DrawLine(anchorPen, rectangle.Right - AnchorSize, rectangle.Top, rectangle.Right - AnchorSize, rectangle.Bottom - 1);
                        break;

                    case AnchorStyles.Top:
                        remaining = new Rectangle(new Point(rectangle.X, rectangle.Y + AnchorSize), new Size(rectangle.Width, rectangle.Height - AnchorSize));
                        graphics.DrawLine(anchorPen, rectangle.X, rectangle.Y, rectangle.Right - 1, rectangle.Y);
                        break;
                }
            }

            // Now base class draws remainder
            base.Draw(graphics, remaining, opacity);
        }
    }
}
