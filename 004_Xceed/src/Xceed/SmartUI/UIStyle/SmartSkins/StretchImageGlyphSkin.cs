using System.Drawing;
using System.Drawing.Imaging;

namespace Xceed.SmartUI.UIStyle.SmartSkins
{
    /// <summary>
    /// SmartSkin that supports a frame from a bitmap plus a glyph/mask
    /// loosely based on the StretchImageSkin class
    /// </summary>
    public class StretchImageGlyphSkin : StretchImageSkin
    {
        private Bitmap m_glyph = null;

        /// <summary>
        /// Initialize a new instance of the StretchImageGlyphSkin class
        /// </summary>
        /// <param name="skinBitmap">Bitmap to use for skinning</param>
        /// <param name="skinMargins">Parts of skin to tile</param>
        /// <param name="glyphBitmap">Glyph/Mask to use for overlay</param>
        public StretchImageGlyphSkin(Bitmap skinBitmap, Margins skinMargins, Bitmap glyphBitmap)
            : base(skinBitmap, skinMargins)
        {
            m_glyph = glyphBitmap;
        }

        /// <summary>
        /// Dispose of object
        /// </summary>
        public override void Dispose()
        {
            base.Dispose();

            if (m_glyph != null)
            {
                m_glyph.Dispose();
                m_glyph = null;
            }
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
            base.Draw(graphics, rectangle, opacity);

            // Draw glyph in middle if available
            if (m_glyph != null)
            {
                Rectangle glyphBounds = new Rectangle(
                                new Point((rectangle.Width - m_glyph.Width) / 2,
                                          (rectangle.Height - m_glyph.Height) / 2),
                                    m_glyph.Size);

                if (alpha == 255)
                {
                    graphics.DrawImage(m_glyph, glyphBounds);
                }
                else
                {
                    ColorMatrix matrix = new ColorMatrix(new float[][]{    
                                                                        new float[]{1,0,0,0,0},
                                                                        new float[]{0,1,0,0,0},
                                                                        new float[]{0,0,1,0,0},
                                                                        new float[]{0,0,0,(alpha/255f),0},
                                                                        new float[]{0,0,0,0,1}});

                    using (ImageAttributes attributes = new ImageAttributes())
                    {
                        attributes.SetColorMatrix(matrix, ColorMatrixFlag.Default, ColorAdjustType.Bitmap);
                        graphics.DrawImage(m_glyph, glyphBounds, 0, 0, glyphBounds.Width, glyphBounds.Height, System.Drawing.GraphicsUnit.Pixel, attributes);
                    }
                }
            }
        }
    }
}
