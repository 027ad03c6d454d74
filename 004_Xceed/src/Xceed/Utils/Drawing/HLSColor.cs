/*
 * Holds a colour as hue in degrees plus lightness and saturation from 0 to 1, converting from RGB
 * on construction and back to RGB in ToColor. All three values are set through range-checked
 * properties. The source alpha is not kept, and ToColor always returns an opaque colour.
 */
using System;
using System.Drawing;

namespace Xceed.Utils.Drawing
{
  class HLSColor
  {
    public HLSColor( Color color )
    {
      RGBToHLS( color );
    }

    public HLSColor( double hue, double lightness, double saturation )
    {
      this.Hue = hue;
      this.Lightness = lightness;
      this.Saturation = saturation;
    }

    public double Hue
    {
      get
      {
        return m_hue;
      }
      set
      {
        if( ( value < 0 ) || ( value > 360 ) )
          throw new ArgumentOutOfRangeException( "Hue", value, "The hue must be a between 0 and 360." );

        // 360 and 0 are the same hue, so 360 is stored as 0.
        m_hue = ( value == 360 ) ? 0 : value;
      }
    }

    public double Lightness
    {
      get
      {
        return m_lightness;
      }
      set
      {
        if( ( value < 0 ) || ( value > 1 ) )
          throw new ArgumentOutOfRangeException( "Lightness", value, "The lightness must be a between 0 and 1." );

        m_lightness = value;
      }
    }

    public double Saturation
    {
      get
      {
        return m_saturation;
      }
      set
      {
        if( ( value < 0 ) || ( value > 1 ) )
          throw new ArgumentOutOfRangeException( "Saturation", value, "The saturation must be a between 0 and 1." );

        m_saturation = value;
      }
    }

    public Color ToColor()
    {
      return HLSToRGB();
    }

    /// <summary>
    /// m2 and m1 are the upper and lower channel levels derived from lightness and saturation. Each
    /// channel samples the same piecewise curve at the hue shifted by +120, 0 or -120. For hue 0, L
    /// 0.5 and S 1: m2 = 1 and m1 = 0, giving x = 1, y = 0, z = 0, which is pure red. Zero
    /// saturation is grey at the lightness level.
    /// </summary>
    private Color HLSToRGB()
    {
      double x, y, z, m1, m2;

      if( m_lightness <= 0.5 )
        m2 = m_lightness * ( 1 + m_saturation );
      else
        m2 = m_lightness + m_saturation - m_lightness * m_saturation;

      m1 = 2 * m_lightness - m2;

      if( m_saturation == 0 )
      {
        double degreeColor = m_lightness;

        z = degreeColor;
        y = degreeColor;
        x = degreeColor;
      }
      else
      {
        x = GetColorValue( m1, m2, m_hue + 120 );
        y = GetColorValue( m1, m2, m_hue );
        z = GetColorValue( m1, m2, m_hue - 120 );
      }

      // The cast truncates, so 0.999 maps to 254 rather than 255.
      return Color.FromArgb( (int)( x * 255 ), (int)( y * 255 ), (int)( z * 255 ) );
    }

    /// <summary>
    /// Lightness is the midpoint of the largest and smallest channels. Hue comes from whichever
    /// channel is largest, scaled to degrees. For (255,0,0): L = 0.5, S = 1, hue = 0.
    /// </summary>
    private void RGBToHLS( Color color )
    {
      double red = color.R / 255.0d;
      double green = color.G / 255.0d;
      double blue = color.B / 255.0d;

      double maxDegreeColor = Math.Max( Math.Max( red, green ), blue );
      double minDegreeColor = Math.Min( Math.Min( red, green ), blue );

      double hue = 0;
      double lightness = 0;
      double saturation = 0;

      lightness = ( maxDegreeColor + minDegreeColor ) / 2.0d;

      if( maxDegreeColor == minDegreeColor )
      {
        saturation = 0.0;
        hue = 0.0;
      }
      else
      {
        if( lightness <= 0.5 )
          saturation = ( maxDegreeColor - minDegreeColor ) / ( maxDegreeColor + minDegreeColor );
        else
          saturation = ( maxDegreeColor - minDegreeColor ) / ( 2.0 - maxDegreeColor - minDegreeColor );

        double delMaxMin = maxDegreeColor - minDegreeColor;

        if( red == maxDegreeColor )
          hue = ( green - blue ) / delMaxMin;
        else if( green == maxDegreeColor )
          hue = 2.0 + ( blue - red ) / delMaxMin;
        else if( blue == maxDegreeColor )
          hue = 4.0 + ( red - green ) / delMaxMin;

        hue *= 60;

        // A red-dominant colour with blue above green gives a negative hue. For (255,0,128), the
        // hue is about -30, which becomes about 330.
        if( hue < 0.0d )
          hue += 360;
      }

      // These assignments go through the properties, so the computed values are range-checked like
      // any caller's.
      this.Hue = hue;
      this.Saturation = saturation;
      this.Lightness = lightness;
    }

    /// <summary>
    /// The curve rises from n1 to n2 over 0-60 degrees, holds n2 until 180, falls back to n1 by
    /// 240, and stays at n1 after that. One wrap suffices because callers pass hue ± 120 for a hue
    /// in [0, 360).
    /// </summary>
    private double GetColorValue( double n1, double n2, double hue )
    {
      if( hue > 360 )
        hue = hue - 360;
      else if( hue < 0 )
        hue = hue + 360;

      double value = n1;

      if( hue < 60 )
        value = n1 + ( n2 - n1 ) * hue / 60.0;
      else if( hue < 180 )
        value = n2;
      else if( hue < 240 )
        value = n1 + ( n2 - n1 ) * ( 240 - hue ) / 60;

      return value;
    }

    private double m_hue = 0;
    private double m_lightness = 0;
    private double m_saturation = 0;
  }
}
