/*
 * Checks the SmartSkin types by drawing each one onto a small white bitmap and reading back pixel
 * colors. Every test goes through Render, which calls DoDraw and then asserts that the Graphics
 * transform is identity again. Blend works out the color a translucent color leaves over a
 * background, and Near compares colors allowing 4 per channel. NineColorBitmap is a 9x9 source
 * made of 3x3 blocks, so each part of an image skin can be matched to its block color.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Xceed.SmartUI.UIStyle;
using Xceed.SmartUI.UIStyle.SmartSkins;
using Xunit;

public class SkinTests
{
    /// <summary>
    /// Index is row * 3 + column of a 3x3 grid; the center block, index 4, is Red and the
    /// bottom-right block, index 8, is Red too.
    /// </summary>
    static readonly Color[] NineColors = { Color.Red, Color.Lime, Color.Blue, Color.Black, Color.Red, Color.Lime, Color.Blue, Color.Black, Color.Red };

    // Draws the skin with DoDraw on a white bitmap
    static Bitmap Render(SmartSkin skin, int size, Rectangle rectangle, double opacity)
    {
        Bitmap bitmap = new Bitmap(size, size);
        using (Graphics graphics = Graphics.FromImage(bitmap))
        {
            graphics.Clear(Color.White);
            skin.DoDraw(graphics, rectangle, opacity);
            // Fails if DoDraw leaves a translation or other transform set on the caller's
            // Graphics.
            Assert.True(graphics.Transform.IsIdentity);
        }
        return bitmap;
    }

    // The color drawn at the opacity over the background (white if none)
    static Color Blend(Color color, double opacity, Color background = default(Color))
    {
        if (background.IsEmpty)
            background = Color.White;
        // Channels are mixed linearly. For example, Blue at 0.5 over white gives R =
        // Math.Round(127.5) = 128, so the result is (128, 128, 255).
        Func<int, int, int> over = (v, under) => (int)Math.Round(v * opacity + under * (1 - opacity));
        return Color.FromArgb(over(color.R, background.R), over(color.G, background.G), over(color.B, background.B));
    }

    static void Near(Color expected, Color actual)
    {
        // Only RGB is compared; alpha is ignored.
        Assert.True(Math.Abs(expected.R - actual.R) <= 4 && Math.Abs(expected.G - actual.G) <= 4 && Math.Abs(expected.B - actual.B) <= 4,
                    "expected " + expected + " but was " + actual);
    }

    static Bitmap NineColorBitmap()
    {
        Bitmap bitmap = new Bitmap(9, 9);
        // Each 3x3 block of pixels takes one color, so source columns 3 to 5 are the middle column
        // of the grid.
        for (int y = 0; y < 9; y++)
            for (int x = 0; x < 9; x++)
                bitmap.SetPixel(x, y, NineColors[(y / 3) * 3 + x / 3]);
        return bitmap;
    }

    [Fact]
    public void DoDraw_DrawsAtTheRectangleOffsetAndRestoresTheTransform()
    {
        // The rectangle spans x 3 to 6 and y 2 to 5. The corners must be border red, (4,3) must be
        // fill blue, and pixels just outside must stay white.
        using (Bitmap b = Render(new SolidSkin(Color.Red, Color.Blue), 10, new Rectangle(3, 2, 4, 4), 1))
        {
            Near(Color.Red, b.GetPixel(3, 2));
            Near(Color.Red, b.GetPixel(6, 5));
            Near(Color.Blue, b.GetPixel(4, 3));
            Near(Color.White, b.GetPixel(2, 2));
            Near(Color.White, b.GetPixel(7, 5));
        }
    }

    [Theory]
    [InlineData(Borders.All, 1.0)]
    [InlineData(Borders.Top | Borders.Left, 0.5)]
    [InlineData(Borders.Bottom | Borders.Right, 1.0)]
    public void SolidSkin_DrawsTheBordersWhoseFlagsAreSet(Borders borders, double opacity)
    {
        using (Bitmap b = Render(new SolidSkin(Color.Red, Color.Blue, borders), 8, new Rectangle(1, 1, 6, 6), opacity))
        {
            // A set border is expected as red over the already blended blue fill. An unset side
            // shows only the blended fill.
            Func<Borders, Color> side = flag => (borders & flag) != 0 ? Blend(Color.Red, opacity, Blend(Color.Blue, opacity)) : Blend(Color.Blue, opacity);
            Near(side(Borders.Top), b.GetPixel(3, 1));
            Near(side(Borders.Bottom), b.GetPixel(3, 6));
            Near(side(Borders.Left), b.GetPixel(1, 3));
            Near(side(Borders.Right), b.GetPixel(6, 3));
            Near(Blend(Color.Blue, opacity), b.GetPixel(3, 3));
            Near(Color.White, b.GetPixel(7, 3));
            Near(Color.White, b.GetPixel(3, 7));
        }
    }

    [Fact]
    public void SkinsWithoutColorsDrawNothing()
    {
        // Each skin is drawn at half opacity, and every pixel on the diagonal must stay white.
        SmartSkin[] skins = { new EmptySkin(), new ChevronSkin(), new SolidSkin(Color.Empty, Color.Empty), new GradientSkin(Color.Empty, Color.Empty) };
        foreach (SmartSkin skin in skins)
            using (Bitmap b = Render(skin, 20, new Rectangle(0, 0, 20, 20), 0.5))
                for (int i = 0; i < 20; i++)
                    Near(Color.White, b.GetPixel(i, i));
    }

    [Theory]
    [InlineData(GradientStyle.Vertical, 5, 1, 5, 8)]
    [InlineData(GradientStyle.Horizontal, 1, 5, 8, 5)]
    [InlineData(GradientStyle.DiagonalUp, 1, 1, 8, 8)]
    [InlineData(GradientStyle.DiagonalDown, 8, 1, 1, 8)]
    public void GradientSkin_RunsFromFirstToSecondColorInItsStyle(GradientStyle style, int x1, int y1, int x2, int y2)
    {
        using (Bitmap b = Render(new GradientSkin(Color.Red, Color.Blue, style), 10, new Rectangle(0, 0, 10, 10), 1))
        {
            // A gap of 100 between R and B tells which end of the gradient a pixel lies near.
            Assert.True(b.GetPixel(x1, y1).R > b.GetPixel(x1, y1).B + 100);
            Assert.True(b.GetPixel(x2, y2).B > b.GetPixel(x2, y2).R + 100);
        }
    }

    [Fact]
    public void GradientSkin_ScalesTheColorsOwnAlphaByTheOpacity()
    {
        Color halfBlue = Color.FromArgb(128, Color.Blue);
        // The color's alpha of 128 times 0.5 opacity gives about 64/255, roughly 0.25. Blue over
        // white then gives R = G of about 255 * 0.75 = 191.
        using (Bitmap b = Render(new GradientSkin(halfBlue, halfBlue, GradientStyle.Vertical), 10, new Rectangle(0, 0, 10, 10), 0.5))
            Near(Color.FromArgb(191, 191, 255), b.GetPixel(5, 5));
        // Fading to transparent stays a fade below full opacity
        using (Bitmap b = Render(new GradientSkin(Color.Red), 10, new Rectangle(0, 0, 10, 10), 0.99))
            Assert.True(b.GetPixel(9, 9).G > 200);
    }

    [Theory]
    [InlineData(1.0, 127, 255)]
    [InlineData(0.5, 191, 128)]
    public void RoundGradientSkin_RoundsCornersAndDrawsShadowLine(double opacity, int fillLevel, int shadowRedOverGreen)
    {
        Color halfBlue = Color.FromArgb(128, Color.Blue);
        // The rectangle covers 1 to 10. The corner pixel (1,1) must stay near white, and the
        // bottom row y = 10 carries the red shadow line.
        using (Bitmap b = Render(new RoundGradientSkin(halfBlue, halfBlue, GradientStyle.Vertical, Color.Red), 12, new Rectangle(1, 1, 10, 10), opacity))
        {
            Assert.True(b.GetPixel(1, 1).R > 200);
            Near(Color.FromArgb(fillLevel, fillLevel, 255), b.GetPixel(6, 5));
            // At full opacity the line is pure red, so R - G = 255. At 0.5 it is about 128, within
            // a band of plus or minus 30.
            Assert.InRange(b.GetPixel(4, 10).R - b.GetPixel(4, 10).G, shadowRedOverGreen - 30, shadowRedOverGreen + 30);
            Assert.InRange(b.GetPixel(8, 10).R - b.GetPixel(8, 10).G, shadowRedOverGreen - 30, shadowRedOverGreen + 30);
            // The bottom-right corner is cut off by rounding, so it shows no red line there.
            Assert.True(b.GetPixel(10, 10).G > 200);
        }
    }

    [Theory]
    [InlineData(AnchorStyles.Top, 1, 1, 6, 1, 7, 1)]
    [InlineData(AnchorStyles.Bottom, 1, 6, 6, 6, 7, 6)]
    [InlineData(AnchorStyles.Left, 1, 1, 1, 6, 1, 7)]
    [InlineData(AnchorStyles.Right, 6, 1, 6, 6, 6, 7)]
    public void GradientAnchorSkin_DrawsTheAnchorLineInsideAtTheOpacity(AnchorStyles anchor, int x1, int y1, int x2, int y2, int outsideX, int outsideY)
    {
        using (Bitmap b = Render(new GradientAnchorSkin(Color.Blue, Color.Blue, GradientStyle.Vertical, anchor, Color.Red), 8, new Rectangle(1, 1, 6, 6), 0.5))
        {
            // The line is expected as red half over white, not over the blue fill. Both ends are
            // checked, and the pixel past the far end, at 7, lies outside the rectangle.
            Near(Blend(Color.Red, 0.5), b.GetPixel(x1, y1));
            Near(Blend(Color.Red, 0.5), b.GetPixel(x2, y2));
            Near(Color.White, b.GetPixel(outsideX, outsideY));
            Near(Blend(Color.Blue, 0.5), b.GetPixel(3, 3));
        }
    }

    [Theory]
    [InlineData(false, 1.0)]
    [InlineData(true, 0.5)]
    public void ImageSkins_DrawTheMarginsNineParts(bool tile, double opacity)
    {
        // Margins of 3 on each side of a 20x20 target leave a center area 14 pixels wide.
        SmartSkin skin = tile ? (SmartSkin)new TileImageSkin(NineColorBitmap(), new Margins(3, 3, 3, 3))
                              : new StretchImageSkin(NineColorBitmap(), new Margins(3, 3, 3, 3));
        // Corners, the start of each edge and the middle; tiles also repeat to the far end
        int[] points = tile ? new[] { 1, 1, 18, 1, 1, 18, 18, 18, 4, 1, 1, 4, 18, 4, 4, 18, 10, 10, 15, 1, 1, 15, 18, 15, 15, 18, 15, 15 }
                            : new[] { 1, 1, 18, 1, 1, 18, 18, 18, 4, 1, 1, 4, 18, 4, 4, 18, 10, 10 };
        using (Bitmap b = Render(skin, 22, new Rectangle(1, 1, 20, 20), opacity))
        {
            for (int i = 0; i < points.Length; i += 2)
            {
                // Target positions below 3 fall in the left or top margin, 17 and above (20 - 3)
                // in the right or bottom margin, and the rest in the middle.
                int column = points[i] < 3 ? 0 : points[i] < 17 ? 1 : 2;
                int row = points[i + 1] < 3 ? 0 : points[i + 1] < 17 ? 1 : 2;
                // The + 1 moves from rectangle coordinates to bitmap coordinates, because the
                // rectangle starts at (1,1).
                Near(Blend(NineColors[row * 3 + column], opacity), b.GetPixel(points[i] + 1, points[i + 1] + 1));
            }
        }
    }

    [Theory]
    [InlineData(ContentAlignment.TopLeft, 1)]
    [InlineData(ContentAlignment.MiddleCenter, 2)]
    [InlineData(ContentAlignment.BottomRight, 4)]
    public void TrueImageSkin_PlacesTheBitmapUnscaledByAlignment(ContentAlignment alignment, int position)
    {
        // A 9x9 image in a 12x12 rectangle at offset 1 has 3 pixels to spare. TopLeft puts it at
        // 1, MiddleCenter at 1 + 3 / 2 = 2, and BottomRight at 1 + 3 = 4.
        using (Bitmap b = Render(new TrueImageSkin(NineColorBitmap(), alignment), 14, new Rectangle(1, 1, 12, 12), 1))
        {
            // Both the first and the last image pixel, position + 8, are red corner blocks, while
            // the pixel before the image stays white.
            Near(Color.Red, b.GetPixel(position, position));
            Near(Color.White, b.GetPixel(position - 1, position - 1));
            Near(Color.Red, b.GetPixel(position + 8, position + 8));
        }
    }

    [Fact]
    public void StretchImageGlyphSkin_DrawsTheGlyphCentered()
    {
        Bitmap glyph = new Bitmap(2, 2);
        for (int i = 0; i < 4; i++)
            glyph.SetPixel(i % 2, i / 2, Color.Black);
        // Centering the 2x2 glyph in 12 pixels gives an offset of 5, so it covers bitmap pixels 6
        // and 7. Pixel 8 shows the stretched middle block, which is red.
        using (Bitmap b = Render(new StretchImageGlyphSkin(NineColorBitmap(), new Margins(3, 3, 3, 3), glyph), 14, new Rectangle(1, 1, 12, 12), 1))
        {
            Near(Color.Black, b.GetPixel(6, 6));
            Near(Color.Black, b.GetPixel(7, 7));
            Near(Color.Red, b.GetPixel(8, 8));
        }
    }

    [Fact]
    public void ChevronSkin_DrawsAGradientCircleWithARightArrow()
    {
        using (Bitmap b = Render(new ChevronSkin(Color.Red, Color.Blue), 21, new Rectangle(1, 1, 19, 19), 1))
        {
            // These corner pixels fall outside the circle and must stay white.
            Near(Color.White, b.GetPixel(2, 2));
            Near(Color.White, b.GetPixel(18, 18));
            // The gradient runs from red at the top of the circle to blue at the bottom.
            Assert.True(b.GetPixel(10, 4).R > b.GetPixel(10, 4).B + 100);
            Assert.True(b.GetPixel(10, 17).B > b.GetPixel(10, 17).R + 100);
            // The arrow tip and the two ends of its arms are drawn in the first color, red. Past
            // the tip, at (14,10), the blue-tinted gradient shows again.
            Near(Color.Red, b.GetPixel(12, 10));
            Near(Color.Red, b.GetPixel(8, 6));
            Near(Color.Red, b.GetPixel(8, 14));
            Assert.True(b.GetPixel(14, 10).B > 100);
        }
        // At half opacity, green near the top comes from the white showing through, so it lands
        // roughly midway.
        using (Bitmap b = Render(new ChevronSkin(Color.Red, Color.Blue), 21, new Rectangle(1, 1, 19, 19), 0.5))
            Assert.InRange(b.GetPixel(10, 4).G, 100, 160);
    }
}
