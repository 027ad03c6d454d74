/*
 * Builds one instance of each of eight skin kinds, draws each twice into its own 64-pixel column
 * of an off-screen bitmap, disposes it, then saves the bitmap as a PNG to the first argument or to
 * a default path. The three image skins each get a fresh bitmap from Frame, whose border width
 * matches the Margins they are given.
 */
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.Windows.Forms;
using Xceed.SmartUI.UIStyle;
using Xceed.SmartUI.UIStyle.SmartSkins;

// Draws each skin into skins.png: a column per skin, the top row at opacity 1, the bottom at 0.5.
class Program
{
    static Bitmap Frame()
    {
        // Pixels with x or y in 0..2 or 6..8 are border, leaving a 3x3 centre: (4,4) is
        // LightYellow and (4,7) is SteelBlue.
        Bitmap frame = new Bitmap(9, 9);
        for (int y = 0; y < 9; y++)
            for (int x = 0; x < 9; x++)
                frame.SetPixel(x, y, x < 3 || x > 5 || y < 3 || y > 5 ? Color.SteelBlue : Color.LightYellow);
        return frame;
    }

    static void Main(string[] args)
    {
        SmartSkin[] skins =
        {
            new SolidSkin(Color.Navy, Color.LightSkyBlue, Borders.Left | Borders.Bottom),
            new GradientSkin(Color.Orange, Color.DarkRed, GradientStyle.Vertical),
            new GradientAnchorSkin(Color.White, Color.SeaGreen, GradientStyle.Horizontal, AnchorStyles.Left, Color.Black),
            new RoundGradientSkin(Color.LightBlue, Color.RoyalBlue, GradientStyle.Vertical, 6, Color.DimGray),
            new ChevronSkin(Color.White, Color.SteelBlue),
            new StretchImageSkin(Frame(), new Margins(3, 3, 3, 3)),
            new TileImageSkin(Frame(), new Margins(3, 3, 3, 3)),
            new TrueImageSkin(Frame(), ContentAlignment.MiddleCenter),
        };
        const int cell = 64;
        using (Bitmap image = new Bitmap(cell * skins.Length, cell * 2))
        using (Graphics graphics = Graphics.FromImage(image))
        {
            graphics.Clear(Color.White);
            for (int i = 0; i < skins.Length; i++)
            {
                // Insetting by 4 on each side leaves a 56x56 box; for i = 2 it spans x 132 to 187.
                skins[i].DoDraw(graphics, new Rectangle(i * cell + 4, 4, cell - 8, cell - 8), 1);
                skins[i].DoDraw(graphics, new Rectangle(i * cell + 4, cell + 4, cell - 8, cell - 8), 0.5);
                // Disposed only after its last draw.
                skins[i].Dispose();
            }
            string path = args.Length > 0 ? args[0] : "skins.png";
            image.Save(path, ImageFormat.Png);
            Console.WriteLine("Wrote " + path);
        }
    }
}
