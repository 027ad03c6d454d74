/*
 * Abstract base for skins that paint from one held bitmap. It gives subclasses two ways to copy a
 * source slice of that bitmap into a destination rectangle: stretching the slice, or repeating it
 * with a texture brush. DrawStretchSkin is the entry point, and it hands the slice to DrawTileSkin
 * when the slice is a single pixel column whose height already matches the destination. Both
 * methods apply the opacity argument by scaling the alpha channel with a color matrix, unless the
 * opacity maps to alpha 255. The skin owns the bitmap and releases it in Dispose, after which
 * DrawStretchSkin draws nothing.
 */
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;

namespace Xceed.SmartUI.UIStyle.SmartSkins
{
	/// <summary>
	/// Base class for SmartSkins that use a bitmap for painting
	/// </summary>
	public abstract class BitmapSkin : SmartSkin
	{
        /// <summary>
        /// Bitmap to use for skinning
        /// </summary>
        public Bitmap Bitmap
        {
            get
            {
                return m_bitmap;
            }
            // Only the reference is replaced here; Dispose later releases whichever bitmap is held
            // at that moment.
            set
            {
                m_bitmap = value;
            }
        }

        /// <summary>
        /// Helper method to draw scaled portion of bitmap
        /// </summary>
        /// <param name="graphics">Graphics object</param>
        /// <param name="sourceBounds">Bounds of source bitmap</param>
        /// <param name="destBounds">Bounds to draw to</param>
        /// <param name="opacity">Opacity to draw with (0.0-1.0)</param>
        public void DrawStretchSkin(Graphics graphics, Rectangle sourceBounds, Rectangle destBounds, double opacity)
        {
            // Alpha is computed once up front; exactly 255 selects the plain DrawImage path, and
            // any other value goes through the color matrix.
            int alpha = ThemePaint.OpacityToAlpha(opacity);

            // When the slice is enlarged, its source is trimmed by one pixel on that axis. For
            // example, a 20 pixel wide slice drawn 90 wide is read as 19 pixels. A slice only one
            // pixel wide or high is never trimmed, so it can't reach zero.
            if (sourceBounds.Width > 1)
                if (destBounds.Width > sourceBounds.Width)
                    sourceBounds.Width -= 1;

            if (sourceBounds.Height > 1)
                if (destBounds.Height > sourceBounds.Height)
                    sourceBounds.Height -= 1;

            // With no bitmap set (including after Dispose), nothing is drawn.
            if (m_bitmap != null)
            {
                // Creating the temporary Bitmap with a zero or negative size throws, so empty
                // slices and zero-height destinations are skipped here. The destination width is
                // not tested.
                if ((sourceBounds.Width > 0) &&
                    (sourceBounds.Height > 0) &&
                    (destBounds.Height > 0))
                {
                    // The temporary image is as wide as the source slice and as tall as the
                    // destination, and it is disposed as soon as this call ends.
                    using (Image skinScaled = new Bitmap(sourceBounds.Width, destBounds.Height))
                    {
                        using (Graphics gScaled = System.Drawing.Graphics.FromImage(skinScaled))
                        {
                            // Copies the slice into the temporary image, stretched only
                            // vertically. Its width therefore equals the slice width, which is
                            // what the one-column test below examines.
                            gScaled.DrawImage(m_bitmap,
                                              new Rectangle(0, 0, sourceBounds.Width, destBounds.Height),                              // dest rect
                                              sourceBounds.Left, sourceBounds.Top, sourceBounds.Width, sourceBounds.Height,            // src rect
                                              GraphicsUnit.Pixel);

                            // If the new skin is a 1 pixel wide vertical chunk, tile it to save drawing speed
                            if ((skinScaled.Width == 1) && (sourceBounds.Height == destBounds.Height))
                            {
                                // Tile the resulting chunk
                                DrawTileSkin(graphics, sourceBounds, destBounds, opacity);
                            }
                            else
                            {
                                // For an opaque draw, the slice is stretched straight from the
                                // held bitmap into the destination on both axes.
                                if (alpha == 255)
                                {
                                    graphics.DrawImage(m_bitmap, destBounds, sourceBounds, GraphicsUnit.Pixel);
                                }
                                else
                                {
                                    // Identity matrix except the alpha row, which multiplies each
                                    // pixel's alpha by alpha/255. For example, an alpha of 128
                                    // gives a factor of about 0.5.
                                    ColorMatrix matrix = new ColorMatrix(new float[][]{    
                                                                                          new float[]{1,0,0,0,0},
                                                                                          new float[]{0,1,0,0,0},
                                                                                          new float[]{0,0,1,0,0},
                                                                                          new float[]{0,0,0,(alpha/255f),0},
                                                                                          new float[]{0,0,0,0,1}});

                                    using (ImageAttributes attributes = new ImageAttributes())
                                    {
                                        attributes.SetColorMatrix(matrix, ColorMatrixFlag.Default, ColorAdjustType.Bitmap);
                                        // Same stretch as the opaque branch, but with the
                                        // alpha-scaling attributes applied.
                                        graphics.DrawImage(m_bitmap, destBounds, sourceBounds.Left, sourceBounds.Top, sourceBounds.Width, sourceBounds.Height, GraphicsUnit.Pixel, attributes);
                                    }
                                }
                            }
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Helper method to draw tiled portion of bitmap
        /// </summary>
        /// <param name="graphics">Graphics object</param>
        /// <param name="sourceBounds">Bounds of source bitmap</param>
        /// <param name="destBounds">Bounds to draw to</param>
        /// <param name="opacity">Opacity to draw with (0.0-1.0)</param>
        public void DrawTileSkin(Graphics graphics, Rectangle sourceBounds, Rectangle destBounds, double opacity)
        {
            // Opacity is applied once, when the slice is copied into the tile, so every repetition
            // of the tile carries the same transparency.
            int alpha = ThemePaint.OpacityToAlpha(opacity);

            // The tile is exactly the size of the source slice. A zero width or height makes this
            // constructor throw, and no bitmap check is made in this method.
            using (Image tileImage = new Bitmap(sourceBounds.Width, sourceBounds.Height))
            {
                if (tileImage != null)
                {
                    using (Graphics gTile = Graphics.FromImage(tileImage))
                    {
                        if (gTile != null)
                        {
                            if (alpha == 255)
                            {
                                // Copies the slice unchanged into the tile at (0,0).
                                gTile.DrawImage(m_bitmap,
                                                new Rectangle(0, 0, sourceBounds.Width, sourceBounds.Height),       // dest
                                                sourceBounds.Left, sourceBounds.Top, sourceBounds.Width, sourceBounds.Height,           // src
                                                GraphicsUnit.Pixel);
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

                                    // Copies the slice into the tile with its alpha scaled by the
                                    // matrix.
                                    gTile.DrawImage(m_bitmap,
                                                    new Rectangle(0, 0, sourceBounds.Width, sourceBounds.Height),   // dest
                                                    sourceBounds.Left, sourceBounds.Top, sourceBounds.Width, sourceBounds.Height,   // src
                                                    GraphicsUnit.Pixel, attributes);
                                }
                            }

                            // Create TextureBrush using tilable image
                            using (TextureBrush skinBrush = new TextureBrush(tileImage))
                            {
                                if (skinBrush != null)
                                {
                                    // First convert destBounds to relative in case a Region is active
                                    graphics.TranslateTransform(destBounds.Left, destBounds.Top);

                                    // A texture brush repeats from the Graphics origin, so
                                    // translating first makes the first tile start at the
                                    // destination's top-left corner. The fill then covers
                                    // destBounds.Width by destBounds.Height, cropping the last
                                    // tile.
                                    graphics.FillRectangle(skinBrush, 0, 0, destBounds.Width, destBounds.Height);

                                    // Restore region translate transform
                                    graphics.TranslateTransform(-destBounds.Left, -destBounds.Top);
                                }
                            }
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Dispose of object
        /// </summary>
        public override void Dispose()
        {
            // Releases the held bitmap. Clearing the field afterwards makes a second Dispose a
            // no-op and makes DrawStretchSkin draw nothing.
            if (m_bitmap != null)
            {
                m_bitmap.Dispose();
                m_bitmap = null;
            }

            // Base cleanup runs after this class has released its own resource.
            base.Dispose();
        }

        private Bitmap m_bitmap = null;
	}
}
