/*
 * Paints a bitmap as a nine-part frame. The sizing margins split the bitmap into four corners,
 * four edges and a middle, and each part is passed to BitmapSkin.DrawStretchSkin with the matching
 * part of the target. Corners keep their margin size, top and bottom edges stretch horizontally,
 * left and right edges stretch vertically, and the middle stretches both ways to fill what the
 * margins leave. Destination parts are placed from (0,0) using only the rectangle's width and
 * height, so the Graphics must already be translated to the rectangle's origin, as
 * SmartSkin.DoDraw does.
 */
using System.Drawing;

namespace Xceed.SmartUI.UIStyle.SmartSkins
{
    /// <summary>
    /// SmartSkin that supports a bitmap with parts that can be tiled
    /// </summary>
    public class StretchImageSkin : BitmapSkin
    {
        /// <summary>
        /// Initialize a new instance of the StretchImageSkin class
        /// </summary>
        /// <param name="skinBitmap">Bitmap to use for skinning</param>
        /// <param name="skinMargins">Parts of skin to tile</param>
        public StretchImageSkin(Bitmap skinBitmap, Margins skinMargins)
            : base()
        {
            // Remember values
            Bitmap = skinBitmap;
            // The bitmap goes through the Bitmap property, so the skin disposes it in
            // BitmapSkin.Dispose. The margins are kept as given.
            m_sizingMargins = skinMargins;
        }

        /// <summary>
        /// Perform use of the StretchImageSkin
        /// </summary>
        /// <param name="graphics">Graphics object to draw with</param>
        /// <param name="rectangle">Rectangle to draw to</param>
        /// <param name="opacity">Opacity to draw with (0.0-1.0)</param>
        public override void Draw(Graphics graphics, Rectangle rectangle, double opacity)
        {
            // Only draw if we have a valid bitmap to work with
            if (Bitmap != null)
            {
                // Worked example used below: a 30x20 bitmap, margins of 5 left and right and 4 top
                // and bottom, drawn into a 100x40 rectangle.
                Rectangle sourceRect;
                Rectangle destRect;

                // Top-Left corner
                destRect = new Rectangle(0, 0, m_sizingMargins.Left, m_sizingMargins.Top);
                sourceRect = new Rectangle(0, 0, m_sizingMargins.Left, m_sizingMargins.Top);

                // A corner is skipped when either of its two margins is zero.
                if (sourceRect.Width != 0 && sourceRect.Height != 0)
                    DrawStretchSkin(graphics, sourceRect, destRect, opacity);

                // Top
                int sourceWidth;
                int sourceHeight;
                int sourceLeft;
                int sourceTop;

                // The top edge is skipped when there is no top margin. It is also skipped when the
                // target is too narrow to leave room between the side margins.
                if (m_sizingMargins.Top != 0)
                {
                    sourceWidth = Bitmap.Width - m_sizingMargins.Left - m_sizingMargins.Right;
                    sourceHeight = m_sizingMargins.Top;
                    sourceLeft = m_sizingMargins.Left;
                    sourceTop = 0;
                    // In the example this draws source (5,0,20,4) into (5,0,90,4). DrawStretchSkin
                    // then reads 19 source columns, because the slice is being widened.
                    destRect = new Rectangle(m_sizingMargins.Left, 0,
                                                    rectangle.Width - m_sizingMargins.Left - m_sizingMargins.Right, m_sizingMargins.Top);
                    if (destRect.Width > 0)
                    {
                        DrawStretchSkin(graphics, new Rectangle(sourceLeft, sourceTop, sourceWidth, sourceHeight), destRect, opacity);
                    }
                }

                // Top-right corner
                destRect = new Rectangle(rectangle.Width - m_sizingMargins.Right, 0, m_sizingMargins.Right, m_sizingMargins.Top);
                // The right-hand corners are read from the bitmap's right edge but placed against
                // the target's right edge. In the example the source is (25,0,5,4) and the
                // destination is (95,0,5,4).
                sourceRect = new Rectangle(Bitmap.Width - m_sizingMargins.Right, 0, m_sizingMargins.Right, m_sizingMargins.Top);

                if (sourceRect.Width != 0 && sourceRect.Height != 0)
                {
                    DrawStretchSkin(graphics, new Rectangle(Bitmap.Width - m_sizingMargins.Right, 0, m_sizingMargins.Right, m_sizingMargins.Top), destRect, opacity);
                }

                // Left
                if (m_sizingMargins.Left != 0)
                {
                    sourceWidth = (m_sizingMargins.Left);
                    sourceHeight = Bitmap.Height - m_sizingMargins.Top - m_sizingMargins.Bottom;
                    sourceLeft = 0;
                    sourceTop = m_sizingMargins.Top;
                    // The left edge keeps its margin width and stretches vertically. In the
                    // example, source (0,4,5,12) goes into destination (0,4,5,32).
                    destRect = new Rectangle(0, m_sizingMargins.Top,
                                                    m_sizingMargins.Left,
                                                    rectangle.Height - m_sizingMargins.Top - m_sizingMargins.Bottom);

                    DrawStretchSkin(graphics, new Rectangle(sourceLeft, sourceTop, sourceWidth, sourceHeight), destRect, opacity);
                }

                // Right
                if (m_sizingMargins.Right != 0)
                {
                    sourceWidth = m_sizingMargins.Right;
                    sourceHeight = Bitmap.Height - m_sizingMargins.Top - m_sizingMargins.Bottom;
                    sourceLeft = Bitmap.Width - m_sizingMargins.Right;
                    sourceTop = m_sizingMargins.Top;
                    // The right edge mirrors the left. In the example, source (25,4,5,12) goes
                    // into destination (95,4,5,32).
                    destRect = new Rectangle(rectangle.Width - m_sizingMargins.Right, m_sizingMargins.Top,
                                                    m_sizingMargins.Right,
                                                    rectangle.Height - m_sizingMargins.Top - m_sizingMargins.Bottom);

                    DrawStretchSkin(graphics, new Rectangle(sourceLeft, sourceTop, sourceWidth, sourceHeight), destRect, opacity);
                }

                // Bottom-Left corner
                destRect = new Rectangle(0, rectangle.Height - m_sizingMargins.Bottom, m_sizingMargins.Left, m_sizingMargins.Bottom);
                // In the example the bottom-left source is (0,16,5,4) and the destination is
                // (0,36,5,4).
                sourceRect = new Rectangle(0, Bitmap.Height - m_sizingMargins.Bottom, m_sizingMargins.Left, m_sizingMargins.Bottom);

                if (sourceRect.Width != 0 && sourceRect.Height != 0)
                    DrawStretchSkin(graphics, new Rectangle(0, Bitmap.Height - m_sizingMargins.Bottom, m_sizingMargins.Left, m_sizingMargins.Bottom), destRect, opacity);

                // Bottom
                if (m_sizingMargins.Bottom != 0)
                {
                    sourceWidth = Bitmap.Width - m_sizingMargins.Left - m_sizingMargins.Right;
                    sourceHeight = m_sizingMargins.Bottom;
                    sourceLeft = m_sizingMargins.Left;
                    sourceTop = Bitmap.Height - m_sizingMargins.Bottom;
                    // The bottom edge mirrors the top. In the example, source (5,16,20,4) goes
                    // into destination (5,36,90,4).
                    destRect = new Rectangle(m_sizingMargins.Left, rectangle.Height - m_sizingMargins.Bottom,
                                                    rectangle.Width - m_sizingMargins.Left - m_sizingMargins.Right,
                                                    m_sizingMargins.Bottom);

                    DrawStretchSkin(graphics, new Rectangle(sourceLeft, sourceTop, sourceWidth, sourceHeight), destRect, opacity);
                }

                // Bottom-Right corner
                destRect = new Rectangle(rectangle.Width - m_sizingMargins.Right, rectangle.Height - m_sizingMargins.Bottom,
                                                m_sizingMargins.Right, m_sizingMargins.Bottom);

                // In the example the bottom-right source is (25,16,5,4) and the destination is
                // (95,36,5,4).
                sourceRect = new Rectangle(Bitmap.Width - m_sizingMargins.Right, Bitmap.Height - m_sizingMargins.Bottom,
                                                   m_sizingMargins.Right, m_sizingMargins.Bottom);

                if (sourceRect.Width != 0 && sourceRect.Height != 0)
                    DrawStretchSkin(graphics, new Rectangle(Bitmap.Width - m_sizingMargins.Right, Bitmap.Height - m_sizingMargins.Bottom,
                                                   m_sizingMargins.Right, m_sizingMargins.Bottom), destRect, opacity);


                // Middle of frame
                sourceWidth = Bitmap.Width - m_sizingMargins.Left - m_sizingMargins.Right;
                sourceHeight = Bitmap.Height - m_sizingMargins.Top - m_sizingMargins.Bottom;
                sourceLeft = m_sizingMargins.Left;
                sourceTop = m_sizingMargins.Top;
                // The middle takes what the margins leave on both axes. In the example the
                // destination is (5,4,90,32).
                destRect = new Rectangle(m_sizingMargins.Left, m_sizingMargins.Top,
                                                rectangle.Width - m_sizingMargins.Left - m_sizingMargins.Right,
                                                rectangle.Height - m_sizingMargins.Top - m_sizingMargins.Bottom);

                // The middle is drawn last and is not guarded here. Empty sizes are left to the
                // checks inside DrawStretchSkin.
                DrawStretchSkin(graphics,
                       new Rectangle(m_sizingMargins.Left,             // Left x-coord of bitmap to draw from
                                    m_sizingMargins.Top,                   // Top y-coord of bitmap to draw from
                                    Bitmap.Width - m_sizingMargins.LeftPlusRight,  // Width of bitmap
                                    Bitmap.Height - m_sizingMargins.TopPlusBottom),   // Height of bitmap
                       destRect, opacity);
            }
        }

        // Instance data
        private Margins m_sizingMargins = Margins.Empty;
    }
}
