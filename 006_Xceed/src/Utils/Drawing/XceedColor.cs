/*
 * Static color helpers: lighten or darken a color by moving its HLS lightness, blend two colors
 * channel by channel, and read four-byte color entries from a fixed table. Light and Dark convert
 * through HLSColor, so their results are opaque and go back to RGB through its truncating
 * conversion. Merge also drops alpha. The private constructor prevents instances.
 */
using System;

using System.Drawing;
using System.Globalization;

using Xceed.Utils.Exceptions;

namespace Xceed.Utils.Drawing
{
	/// <summary>
	/// Xceed color utility class.
	/// </summary>
	internal sealed class XceedColor
	{
		/// <summary>
		/// Private Constructor. Prevents instances and inheritance.
		/// </summary>
		private XceedColor()
		{
		}


        /// <summary>
        /// Moves lightness the given fraction of the way toward white. Lightness 0.4 with percent
        /// 0.5 becomes 0.4 + 0.6 * 0.5 = 0.7, and percent 1 gives lightness 1, which converts to
        /// white. Hue and saturation are kept.
        /// </summary>
        public static Color Light( Color color, double percent )
        {
            // A percent outside 0 to 1 is refused before any conversion.
            if( percent < 0 || percent > 1 )
            {
                // Argument Exception
                throw new ArgumentOutOfRangeException(
                    "percent",
                    percent,
                    "The percentage must be greater than or equal to zero and less than or equal to 1." );
            }

            HLSColor hlsColor = new HLSColor( color );
            hlsColor.Lightness = hlsColor.Lightness + ( 1 - hlsColor.Lightness ) * percent;
            return hlsColor.ToColor();
        }

        /// <summary>
        /// Moves lightness the given fraction of the way toward black. Lightness 0.4 with percent
        /// 0.25 becomes 0.3, and percent 1 gives lightness 0, which converts to black.
        /// </summary>
        public static Color Dark( Color color, double percent )
        {
            if( percent < 0 || percent > 1 )
            {
                // Argument Exception
                throw new ArgumentOutOfRangeException(
                    "percent",
                    percent,
                    "The percentage must be greater than or equal to zero and less than or equal to 1." );
            }

            HLSColor hlsColor = new HLSColor( color );
            hlsColor.Lightness = hlsColor.Lightness - ( hlsColor.Lightness * percent );
            return hlsColor.ToColor();
        }

        /// <summary>
        /// Merge 2 colors.
        /// </summary>
        /// <param name="firstColor">First color.</param>
        /// <param name="firstColorWeight">The color weight, between 0 and 1.</param>
        /// <param name="secondColor">Second color.</param>
        /// <returns>A color that is mix of the two color according to the specified weights.</returns>
        public static Color Merge( Color firstColor, double firstColorWeight, Color secondColor )
        {
            // Weighted average per channel, rounded with Math.Round's default rule that sends
            // midpoints to the even number. First R 200 with weight 0.25 and second R 100 give 50
            // + 75 = 125. Callers must keep the weight between 0 and 1 so each result stays within
            // the 0 to 255 that Color.FromArgb accepts.
            return Color.FromArgb(
                (int) Math.Round( firstColor.R * firstColorWeight + secondColor.R * ( 1 - firstColorWeight ) ),
                (int) Math.Round( firstColor.G * firstColorWeight + secondColor.G * ( 1 - firstColorWeight ) ),
                (int) Math.Round( firstColor.B * firstColorWeight + secondColor.B * ( 1 - firstColorWeight ) ) );
        }

        // Style color patterns (alpha, red, green ,blue components values used to generate standard colors of the Smart UI Styles)
        private static byte[] _styleColorPatterns = new byte[] {
                                                           11, 55, 186, 143, 
	                                                       56, 44, 73, 91, 
	                                                       68, 12, 94, 107, 
	                                                       95, 10, 140, 203, 
	                                                       10, 93, 122, 88, 
	                                                       95, 61, 93, 91, 
	                                                       33, 11, 134,241, 
	                                                       52, 93, 123, 87, 
	                                                       86, 58, 44, 69, 
	                                                       28, 59, 186, 253, 
	                                                       50, 30, 125, 82, 
	                                                       45, 52, 89, 44, 
	                                                       47,  12, 143,251, 
	                                                       77, 44, 73, 47, 
	                                                       89, 55, 107, 44, 
	                                                       23,  10, 186, 200, 
                                                       9, 93, 90, 80, 
                                                       110, 61, 88, 123, 
	                                                       4, 79, 131, 204, 
	                                                       50, 26, 122, 95, 
	                                                       110,  10, 107, 18, 
	                                                       95, 20, 137, 143, 
	                                                       54, 40, 15, 10, 
	                                                       92, 63, 71, 94, 
	                                                       36, 54, 133, 251, 
	                                                       77, 101, 74, 20, 
	                                                       45, 125, 28, 28, 
	                                                       106, 79, 194, 143, 
	                                                       5, 24, 72, 104, 
	                                                       105, 79, 121, 93, 
	                                                       25, 59, 148, 204, 
	                                                       63, 26, 15, 116, 
	                                                       83,  10, 18, 44 };



        /// <summary>
        /// The table stores four bytes per entry in alpha, red, green, blue order, so index 2 reads
        /// bytes 8 through 11. Valid indices run from 0 to Length / 4 - 1, and anything else throws
        /// before the array is read.
        /// </summary>
        internal static Color GetColorPattern( int colorIndex )
        {
            if( colorIndex < 0 || colorIndex >= _styleColorPatterns.Length / 4 )
            {
                throw new ArgumentOutOfRangeException( "colorIndex", colorIndex,
                                                          "The color index must be between 0 and "
                                                      + ( _styleColorPatterns.Length / 4 ).ToString( CultureInfo.InvariantCulture ) );
            }

            return Color.FromArgb(
                _styleColorPatterns[ colorIndex * 4 ],
                _styleColorPatterns[ colorIndex * 4 + 1 ],
                _styleColorPatterns[ colorIndex * 4 + 2 ],
                _styleColorPatterns[ colorIndex * 4 + 3 ] );
        }
	}
}
