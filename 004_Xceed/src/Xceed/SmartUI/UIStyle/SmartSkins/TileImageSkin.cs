/*
 * Draws a bitmap into a target area as a nine-part grid cut by the sizing margins. The four
 * corners are copied at their own size. The four edges and the middle are tiled to span the
 * distance between the corners. Every target piece is laid out from the origin using only the
 * rectangle's width and height. VerifyBitmapSize can replace a bitmap whose middle region is small
 * with a larger one, made by drawing the skin into a new bitmap. The constructors store the
 * margins before setting the bitmap so that this check sees them.
 */
using System.Drawing;
using System.Drawing.Drawing2D;

namespace Xceed.SmartUI.UIStyle.SmartSkins
{
  public class TileImageSkin : BitmapSkin
  {
    #region Constructor

    /// <summary>
    /// Passing verifyBitmap as false lets VerifyBitmapSize build a temporary skin over the same
    /// bitmap without re-entering itself.
    /// </summary>
    internal TileImageSkin( Bitmap skinBitmap, Margins skinMargins, bool verifyBitmap )
      : base()
    {
      // Must come before the Bitmap assignment and the verification, because VerifyBitmapSize
      // computes the middle region from these margins.
      m_sizingMargins = skinMargins;

      this.Bitmap = skinBitmap;

      if( verifyBitmap )
        this.VerifyBitmapSize();
    }

    /// <summary>
    /// Margins are not given here, so m_sizingMargins keeps its field initializer.
    /// </summary>
    public TileImageSkin( Bitmap skinBitmap, bool verifyBitmap )
      : base()
    {
      this.Bitmap = skinBitmap;

      if( verifyBitmap )
        this.VerifyBitmapSize();
    }

    public TileImageSkin( Bitmap skinBitmap, Margins skinMargins )
      : this( skinBitmap, skinMargins, true )
    { }

    public TileImageSkin( Bitmap skinBitmap )
      : this( skinBitmap, true )
    { }

    #endregion

    #region Methods

    /// <summary>
    /// Each corner's source and target rectangles have the same size, so DrawStretchSkin copies it
    /// unscaled. Edges and the middle are tiled instead. For example, with a 30x30 bitmap, margins
    /// of 5 and a 100x50 target, the top edge source (5,0,20,5) is tiled into (5,0,90,5), and the
    /// left edge source (0,5,5,20) is tiled into (0,5,5,40).
    /// </summary>
    public override void Draw( Graphics graphics, Rectangle rectangle, double opacity )
    {
      if( this.Bitmap == null )
        return;

      Rectangle topLeftTargetRect = new Rectangle(
        0, 0, m_sizingMargins.Left, m_sizingMargins.Top );

      Rectangle bottomLeftTargetRect = new Rectangle(
        0, rectangle.Height - m_sizingMargins.Bottom, m_sizingMargins.Left, m_sizingMargins.Bottom );

      Rectangle topRightTargetRect = new Rectangle(
        rectangle.Width - m_sizingMargins.Right, 0, m_sizingMargins.Right, m_sizingMargins.Top );

      Rectangle bottomRightTargetRect = new Rectangle(
        rectangle.Width - m_sizingMargins.Right, rectangle.Height - m_sizingMargins.Bottom,
        m_sizingMargins.Right, m_sizingMargins.Bottom );

      // Top-left
      if( !topLeftTargetRect.Size.IsEmpty )
      {
        this.DrawStretchSkin( graphics, new Rectangle(
          0, 0, m_sizingMargins.Left, m_sizingMargins.Top ),
          topLeftTargetRect, opacity );
      }

      // Top
      if( m_sizingMargins.Top != 0 )
      {
        this.DrawTileSkin( graphics, new Rectangle(
          m_sizingMargins.Left, 0, this.Bitmap.Width - m_sizingMargins.Left - m_sizingMargins.Right,
          m_sizingMargins.Top ),
          new Rectangle( m_sizingMargins.Left, 0,
          rectangle.Width - m_sizingMargins.Left - m_sizingMargins.Right,
          m_sizingMargins.Top ), opacity );
      }

      // Top-right
      if( !topRightTargetRect.Size.IsEmpty )
      {
        this.DrawStretchSkin( graphics, new Rectangle(
          this.Bitmap.Width - m_sizingMargins.Right, 0, m_sizingMargins.Right, m_sizingMargins.Top ),
          topRightTargetRect, opacity );
      }

      // Left
      if( m_sizingMargins.Left != 0 )
      {
        Rectangle rect = new Rectangle(
          0, m_sizingMargins.Top, m_sizingMargins.Left,
          this.Bitmap.Height - m_sizingMargins.Top - m_sizingMargins.Bottom );

        this.DrawTileSkin( graphics, rect,
          new Rectangle( 0, m_sizingMargins.Top, m_sizingMargins.Left,
          rectangle.Height - m_sizingMargins.Top - m_sizingMargins.Bottom ), opacity );
      }

      //Right
      if( m_sizingMargins.Right != 0 )
      {
        this.DrawTileSkin( graphics, new Rectangle(
          this.Bitmap.Width - m_sizingMargins.Right, m_sizingMargins.Top, m_sizingMargins.Right,
          this.Bitmap.Height - m_sizingMargins.Top - m_sizingMargins.Bottom ),
          new Rectangle( rectangle.Width - m_sizingMargins.Right, m_sizingMargins.Top,
            m_sizingMargins.Right,
            rectangle.Height - m_sizingMargins.Top - m_sizingMargins.Bottom ), opacity );
      }

      // Bottom-left
      if( !bottomLeftTargetRect.Size.IsEmpty )
      {
        this.DrawStretchSkin( graphics, new Rectangle(
          0, this.Bitmap.Height - m_sizingMargins.Bottom, m_sizingMargins.Left,
          m_sizingMargins.Bottom ), bottomLeftTargetRect, opacity );
      }

      // Bottom
      if( m_sizingMargins.Bottom != 0 )
      {
        this.DrawTileSkin( graphics, new Rectangle(
          m_sizingMargins.Left, this.Bitmap.Height - m_sizingMargins.Bottom,
          this.Bitmap.Width - m_sizingMargins.Left - m_sizingMargins.Right,
          m_sizingMargins.Bottom ),
          new Rectangle( m_sizingMargins.Left, rectangle.Height - m_sizingMargins.Bottom,
            rectangle.Width - m_sizingMargins.Left - m_sizingMargins.Right,
            m_sizingMargins.Bottom ), opacity );
      }

      // Bottom-right
      if( !bottomRightTargetRect.Size.IsEmpty )
      {
        this.DrawStretchSkin( graphics, new Rectangle(
          this.Bitmap.Width - m_sizingMargins.Right, this.Bitmap.Height - m_sizingMargins.Bottom,
          m_sizingMargins.Right, m_sizingMargins.Bottom ), bottomRightTargetRect, opacity );
      }

      // Middle
      Rectangle middleTargetRect = new Rectangle(
        m_sizingMargins.Left, m_sizingMargins.Top,
        rectangle.Width - m_sizingMargins.Left - m_sizingMargins.Right,
        rectangle.Height - m_sizingMargins.Top - m_sizingMargins.Bottom );

      // When the middle of the bitmap is exactly one pixel, e.g. 11x11 with margins of 5, the
      // middle is filled with that pixel's colour instead of tiling a 1x1 source.
      if( ( this.Bitmap.Width == m_sizingMargins.Left + m_sizingMargins.Right + 1 )
        && ( this.Bitmap.Height == m_sizingMargins.Top + m_sizingMargins.Bottom + 1 ) )
      {
        Color color = this.Bitmap.GetPixel( m_sizingMargins.Left, m_sizingMargins.Top );

        using( SolidBrush brush = new SolidBrush( color ) )
        {
          graphics.FillRectangle( brush, middleTargetRect );
        }
      }
      else
      {
        this.DrawTileSkin( graphics, new Rectangle(
          m_sizingMargins.Left, m_sizingMargins.Top,
          this.Bitmap.Width - m_sizingMargins.Left - m_sizingMargins.Right,
          this.Bitmap.Height - m_sizingMargins.Bottom - m_sizingMargins.Top ),
          middleTargetRect, opacity );
      }
    }

    /// <summary>
    /// Enlarges a small middle region so that later tiling uses a bigger tile. A 14x14 bitmap with
    /// margins of 5 has a 4x4 middle. The multiplier is 20/4 = 5, so the new bitmap is 5+5+20 = 30
    /// on each side.
    /// </summary>
    public void VerifyBitmapSize()
    {
      if( this.Bitmap == null )
        return;

      int nImageWidth = this.Bitmap.Width - m_sizingMargins.Left - m_sizingMargins.Right;
      int nImageHeight = this.Bitmap.Height - m_sizingMargins.Top - m_sizingMargins.Bottom;

      // A middle of one pixel or less is left alone; Draw handles the one-pixel case with a solid
      // fill.
      if( nImageWidth <= 1 || nImageHeight <= 1 )
        return;

      if( ( nImageWidth >= 20 ) && ( nImageHeight >= 20 ) )
        return;

      int nMultiplierX = 20 / nImageWidth;
      int nMultiplierY = 20 / nImageHeight;

      // A dimension already 20 or more gives 20/n = 0, e.g. 20/25. Clamping to 1 keeps that
      // dimension at its current size.
      if( nMultiplierX < 1 )
        nMultiplierX = 1;

      if( nMultiplierY < 1 )
        nMultiplierY = 1;

      Bitmap newBitmap = new Bitmap(
        m_sizingMargins.Left + m_sizingMargins.Right + nImageWidth * nMultiplierX,
        m_sizingMargins.Top + m_sizingMargins.Bottom + nImageHeight * nMultiplierY );

      try
      {
        using( Graphics newBitmapGraphics = Graphics.FromImage( newBitmap ) )
        {
          // verifyBitmap is false here; passing true would run this same enlargement again on the
          // same bitmap. The temporary skin receives the new bitmap's full area at full opacity.
          using( SmartSkin tileImageSkinHack = new TileImageSkin( this.Bitmap, m_sizingMargins, false ) )
          {
            tileImageSkinHack.DoDraw(
              newBitmapGraphics, new Rectangle( 0, 0, newBitmap.Width, newBitmap.Height ), 1d );
          }
        }

        // The old bitmap is disposed only after drawing into the new one succeeded. From here on,
        // the skin owns the replacement.
        this.Bitmap.Dispose();
        this.Bitmap = newBitmap;
      }
      catch
      {
        // On failure, the partly drawn bitmap is released and the original stays in place before
        // the exception is rethrown.
        newBitmap.Dispose();

        throw;
      }
    }
    #endregion

    private Margins m_sizingMargins = Margins.Empty;
  }
}
