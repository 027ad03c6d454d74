/*
 * Draws the bitmap at its natural size inside the target rectangle, placed by one of the nine
 * ContentAlignment positions.
 */
using System.Drawing;

namespace Xceed.SmartUI.UIStyle.SmartSkins
{
  public class TrueImageSkin : BitmapSkin
  {
    #region Constructor
    public TrueImageSkin( Bitmap skinBitmap, ContentAlignment alignment )
    {
      this.Bitmap = skinBitmap;
      m_contentAlignment = alignment;
    }

    #endregion

    #region Methods

    /// <summary>
    /// Centring uses integer division. A 100-wide rectangle and a 30-wide bitmap give nX += 35. If
    /// the bitmap is larger than the rectangle, the offsets go negative and the image extends past
    /// the rectangle's edges. Right and bottom alignment put the image's far edge on the
    /// rectangle's Right or Bottom.
    /// </summary>
    public override void Draw( Graphics graphics, Rectangle rectangle, double opacity )
    {
      if( this.Bitmap == null )
        return;

      int nX = rectangle.Left;
      int nY = rectangle.Top;

      switch( m_contentAlignment )
      {
        case ContentAlignment.TopLeft:
          break;
        case ContentAlignment.TopCenter:
          nX += ( rectangle.Width - this.Bitmap.Width ) / 2;
          break;
        case ContentAlignment.TopRight:
          nX = rectangle.Right - this.Bitmap.Width;
          break;
        case ContentAlignment.MiddleLeft:
          nY += ( rectangle.Height - this.Bitmap.Height ) / 2;
          break;
        case ContentAlignment.MiddleCenter:
          nY += ( rectangle.Height - this.Bitmap.Height ) / 2;
          nX += ( rectangle.Width - this.Bitmap.Width ) / 2;
          break;
        case ContentAlignment.MiddleRight:
          nY += ( rectangle.Height - this.Bitmap.Height ) / 2;
          nX = rectangle.Right - this.Bitmap.Width;
          break;
        case ContentAlignment.BottomLeft:
          nY = rectangle.Bottom - this.Bitmap.Height;
          break;
        case ContentAlignment.BottomCenter:
          nY = rectangle.Bottom - this.Bitmap.Height;
          nX += ( rectangle.Width - this.Bitmap.Width ) / 2;
          break;
        case ContentAlignment.BottomRight:
          nY = rectangle.Bottom - this.Bitmap.Height;
          nX = rectangle.Right - this.Bitmap.Width;
          break;
      }

      // Source and target have the same size, so the image is not scaled; only its position
      // changes.
      DrawStretchSkin( graphics, new Rectangle(
        0, 0, this.Bitmap.Width, this.Bitmap.Height ),
        new Rectangle( nX, nY, this.Bitmap.Width, this.Bitmap.Height ), opacity );
    }
    #endregion

    #region Fields
    /// <summary>
    /// The constructor always overwrites this default.
    /// </summary>
    ContentAlignment m_contentAlignment = ContentAlignment.MiddleCenter;
    #endregion
  }
}
