/*
 * Holds a color as hue, lightness and saturation and converts between that form and
 * System.Drawing.Color. Building from a Color runs RGBToHLS, and ToColor runs HLSToRGB, which
 * calls GetColorValue once per channel when saturation is not zero. Every component passes through
 * its property setter, so stored values stay in range: hue in [0, 360), lightness and saturation
 * in [0, 1]. Alpha is not kept, so converted colors come back opaque.
 */
using System;

using System.Drawing;

using Xceed.Utils.Exceptions;

namespace Xceed.Utils.Drawing
{
	/// <summary>
	/// HLS color.
	/// </summary>
	internal class HLSColor
	{
		private double m_hue = 0.0d;
		private double m_lightness = 0.0d;
		private double m_saturation = 0.0d;

		/// <summary>
		/// Creates an HLS color from an RGB color.
		/// </summary>
		/// <param name="color">Color.</param>
		public HLSColor( Color color )
		{
			RGBToHLS( color );
		}

		/// <summary>
		/// Creates an HLS color from its components.
		/// </summary>
		/// <param name="hue">Hue value, between 0 and 360</param>
		/// <param name="lightness">Lightness value, between 0 and 1 (included).</param>
		/// <param name="saturation">Saturation value, between 0 and 1 (included).</param>
		public HLSColor( double hue, double lightness, double saturation )
		{
			this.Hue = hue;
			this.Lightness = lightness;
			this.Saturation = saturation;
		}


		/// <value>
		/// The hue, between 0 and 360.
		/// </value>
		public double Hue
		{
			get 
			{
				return m_hue;
			}
			set 
			{
				if( ( value < 0 ) || ( value > 360.0d ) )
				{
                    // Argument exception
                    throw new ArgumentOutOfRangeException(
                      "Hue",
                      value,
                      "The hue must be a between 0 and 360." );
				}

				// 360 and 0 are the same hue, so 360 is stored as 0.
				m_hue = ( value == 360.0d ) ? 0.0d : value;
			}
		}

		/// <value>
		/// The lightness, between 0 and 1 (included).
		/// </value>
		public double Lightness
		{
			get 
			{
				return m_lightness;
			}
			set 
			{
                if( ( value < 0 ) || ( value > 1.0d ) )
                {
                    // Argument exception
                    throw new ArgumentOutOfRangeException(
                      "Lightness",
                      value,
                      "The lightness must be a between 0 and 1." );
                }

				m_lightness = value;
			}
		}

		/// <value>
		/// The saturation, between 0 and 1 (included).
		/// </value>
		public double Saturation
		{
			get 
			{
				return m_saturation;
			}
			set 
			{
                if( ( value < 0 ) || ( value > 1.0d ) )
                {
                    // Argument exception
                    throw new ArgumentOutOfRangeException(
                      "Saturation",
                      value,
                      "The saturation must be a between 0 and 1." );
                }

				m_saturation = value;
			}
		}

        public System.Drawing.Color ToColor()
        {
          return this.HLSToRGB();
        }

		private Color HLSToRGB()
		{
			double r;
			double g;
			double b;

			double magic2;

			// magic2 is the highest channel value for this lightness and saturation, and magic1 is
			// the lowest.
			if( m_lightness <= 0.5 )
				magic2 = m_lightness * ( 1.0d + m_saturation );
			else
				magic2 = m_lightness + m_saturation - m_lightness * m_saturation;

			double magic1 = 2.0d * m_lightness - magic2;

			// Zero saturation is a gray whose three channels all equal the lightness.
			if ( m_saturation == 0 )
			{
				r = m_lightness;
				g = m_lightness;
				b = m_lightness;
			}
			else
			{
				// Red, green and blue sample the hue at +120, 0 and -120 degrees. For pure red
				// (hue 0, lightness 0.5, saturation 1), magic2 is 1 and magic1 is 0. Red reads hue
				// 120 and gets 1, green reads hue 0 and gets 0, and blue wraps to 240 and gets 0,
				// giving 255, 0, 0.
				r = GetColorValue( magic1, magic2, m_hue + 120 );
				g = GetColorValue( magic1, magic2, m_hue );
				b = GetColorValue( magic1, magic2, m_hue - 120 );
			}

			// The cast truncates rather than rounds, so 0.5 becomes 127.
			return Color.FromArgb( ( int ) (r * 255d), ( int ) (g * 255d), ( int ) (b * 255d));
		}

		/// <summary>
		/// Converts RGB to HLS color space
		/// </summary>
		private void RGBToHLS( Color color )
		{
			double r = color.R / 255d;
			double g = color.G / 255d;
			double b = color.B / 255d;

			double max = Math.Max( Math.Max( r, g ), b );
			double min = Math.Min( Math.Min( r, g ), b );

			double hue = 0;
			double lightness = 0;
			double saturation = 0;

			// Lightness is the midpoint of the highest and lowest channels.
			lightness = ( max + min ) / 2.0d;

			if ( max == min )
			{
				saturation = 0;
				hue = 0;
			}
			else
			{
				// Saturation divides the spread by the sum or, above mid lightness, by the sum's
				// distance from 2, which keeps it between 0 and 1.
				if ( lightness <= 0.5 )
					saturation = ( max - min ) / ( max + min );
				else
					saturation = ( max - min ) / ( 2.0d - max - min );

				double delta = max - min;

				// The highest channel picks the 60-degree sector, and red is tested first on ties.
				// Example: for 0, 128, 255, blue is highest, so hue = 4 + (0 - 0.502) / 1 = 3.498,
				// which times 60 gives about 209.9.
				if ( r == max )
					hue = (g - b ) / delta;
				else if ( g == max )
					hue = 2.0d + (b - r ) / delta;
				else if ( b == max )
					hue = 4.0d + (r - g ) / delta;

				hue *= 60.0d;

				// Red-led colors with more blue than green give a negative hue, which is wrapped
				// into range here.
				if ( hue < 0.0d )
					hue += 360.0d;
			}

			// The setters check each computed value against its range.
			this.Hue = hue;
			this.Saturation = saturation;
			this.Lightness = lightness;
		}

		/// <summary>
		/// Gives one channel from a hue angle. The value rises from n1 to n2 over 0 to 60 degrees,
		/// holds at n2 up to 180, falls back to n1 by 240 and stays at n1 after that. The ±120
		/// shift from HLSToRGB is wrapped once into 0 to 360 first.
		/// </summary>
		private double GetColorValue( double n1, double n2, double hue )
		{
			if ( hue > 360 )
				hue = hue - 360;
			else if ( hue < 0 )
				hue = hue + 360;

			double returnValue = n1;

			if ( hue < 60 )
				returnValue = n1 + ( n2 - n1 ) * hue / 60.0d;
			else if ( hue < 180 )
				returnValue = n2;
			else if ( hue < 240 )
				returnValue = n1 + ( n2 - n1 ) * ( 240 - hue ) / 60.0d;

			return returnValue;
		}
	}
}
