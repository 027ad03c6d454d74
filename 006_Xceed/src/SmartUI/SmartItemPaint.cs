using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.Drawing.Text;

namespace Xceed.SmartUI
{
  /// <summary>
  /// Draws one SmartItem. The Graphics is translated so 0,0 is the item's top-left corner, and
  /// every colour is drawn at the current Opacity.
  /// </summary>
  public class SmartItemPaint
  {
    internal SmartItemPaint( Graphics graphics, global::Xceed.SmartUI.UIStyle.UIStyle uiStyle, double opacity, bool showKeyboardCues )
    {
      m_graphics = graphics;
      m_uiStyle = uiStyle;
      m_opacity = opacity;
      m_showKeyboardCues = showKeyboardCues;
    }

    public Graphics Graphics
    {
      get { return m_graphics; }
    }

    public global::Xceed.SmartUI.UIStyle.UIStyle UIStyle
    {
      get { return m_uiStyle; }
    }

    /// <summary>
    /// From 0 (invisible) to 1 (opaque). Values outside are kept, so multiplying then dividing
    /// gives the value back, but drawing clamps them.
    /// </summary>
    public double Opacity
    {
      get { return m_opacity; }
      set { m_opacity = value; }
    }

    public void FillRectangle( Color color, Rectangle bounds )
    {
      using( SolidBrush brush = new SolidBrush( this.Fade( color ) ) )
      {
        m_graphics.FillRectangle( brush, bounds );
      }
    }

    /// <summary>
    /// Fills with a vertical gradient from the first colour at the top to the second at the bottom.
    /// </summary>
    public void FillShadeRectangle( Rectangle bounds, Color startColor, Color endColor )
    {
      if( bounds.Width <= 0 || bounds.Height <= 0 )
        return;

      using( LinearGradientBrush brush = new LinearGradientBrush( bounds, this.Fade( startColor ), this.Fade( endColor ), LinearGradientMode.Vertical ) )
      {
        m_graphics.FillRectangle( brush, bounds );
      }
    }

    public void DrawBitmap( Bitmap bitmap, int x, int y )
    {
      Rectangle destination = new Rectangle( x, y, bitmap.Width, bitmap.Height );

      if( m_opacity >= 1.0 )
      {
        m_graphics.DrawImage( bitmap, destination );
        return;
      }

      ColorMatrix matrix = new ColorMatrix();
      matrix.Matrix33 = (float)Math.Max( 0.0, m_opacity );

      using( ImageAttributes attributes = new ImageAttributes() )
      {
        attributes.SetColorMatrix( matrix );
        m_graphics.DrawImage( bitmap, destination, 0, 0, bitmap.Width, bitmap.Height, GraphicsUnit.Pixel, attributes );
      }
    }

    /// <summary>
    /// Draws a 1-pixel frame inside bounds: top and left in the first colour, bottom and right in
    /// the second, which gives a raised look with a light then a dark colour.
    /// </summary>
    public void DrawBorder( Color topLeftColor, Color bottomRightColor, Rectangle bounds )
    {
      if( bounds.Width <= 0 || bounds.Height <= 0 )
        return;

      using( Pen topLeft = new Pen( this.Fade( topLeftColor ) ) )
      using( Pen bottomRight = new Pen( this.Fade( bottomRightColor ) ) )
      {
        m_graphics.DrawLine( topLeft, bounds.Left, bounds.Top, bounds.Right - 1, bounds.Top );
        m_graphics.DrawLine( topLeft, bounds.Left, bounds.Top, bounds.Left, bounds.Bottom - 1 );
        m_graphics.DrawLine( bottomRight, bounds.Left, bounds.Bottom - 1, bounds.Right - 1, bounds.Bottom - 1 );
        m_graphics.DrawLine( bottomRight, bounds.Right - 1, bounds.Top, bounds.Right - 1, bounds.Bottom - 1 );
      }
    }

    /// <summary>
    /// Draws an item's text on one line. With useMnemonic, the '&amp;' prefix is hidden and its
    /// letter underlined while the control shows keyboard cues.
    /// </summary>
    public void DrawText( string text, Font font, Color color, Rectangle bounds, bool useMnemonic )
    {
      using( StringFormat format = new StringFormat( StringFormatFlags.NoWrap ) )
      using( SolidBrush brush = new SolidBrush( this.Fade( color ) ) )
      {
        format.LineAlignment = StringAlignment.Center;
        format.Trimming = StringTrimming.EllipsisCharacter;

        if( !useMnemonic )
          format.HotkeyPrefix = HotkeyPrefix.None;
        else if( m_showKeyboardCues )
          format.HotkeyPrefix = HotkeyPrefix.Show;
        else
          format.HotkeyPrefix = HotkeyPrefix.Hide;

        m_graphics.DrawString( text, font, brush, bounds, format );
      }
    }

    private Color Fade( Color color )
    {
      double opacity = Math.Max( 0.0, Math.Min( 1.0, m_opacity ) );
      return Color.FromArgb( (int)( color.A * opacity ), color );
    }

    private Graphics m_graphics = null;
    private global::Xceed.SmartUI.UIStyle.UIStyle m_uiStyle = global::Xceed.SmartUI.UIStyle.UIStyle.Classic;
    private double m_opacity = 1.0;
    private bool m_showKeyboardCues = false;
  }
}
