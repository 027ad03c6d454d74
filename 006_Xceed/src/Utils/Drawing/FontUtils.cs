using System;

using System.Drawing;
using System.Drawing.Drawing2D;

namespace Xceed.Utils.Drawing
{
	/// <summary>
	/// Font Utilities functions
	/// </summary>
	internal sealed class FontUtils
	{
		// Private constructor to prevent instances
		private FontUtils()
		{
		}

        /// <summary>
        /// Measures with width 0, so the text never wraps. For bold, non-empty text it then adds
        /// the gap between the bold and regular character-range bounds.
        /// </summary>
        public static SizeF MeasureString( Graphics graphics, string text, Font font, StringFormat format )
        {
            SizeF textSize = graphics.MeasureString( 
                text, 
                font, 
                0, 
                format );

            // Empty text returns the plain measurement unchanged.
            if( font.Bold && ( text.Length > 0 ) )
            {
                // This is workaround the GDI+ bug where the text size calculation takes also in 
                // account the italic bearing of the font characters which can make the measured
                // string bounds bigger then the actual necessary to render it
                SizeF boldTextSize = SizeF.Empty;
                SizeF nonBoldTextSize = SizeF.Empty;

                // Ranges are set on a copy, so the caller's format is left unmodified. The copy is
                // disposed here.
                using( StringFormat measureFormat = new StringFormat( format ) )
                {
                    measureFormat.SetMeasurableCharacterRanges( 
                        new CharacterRange[] { new CharacterRange( 0, text.Length ) } );

                    // A float.MaxValue layout box keeps the range from being wrapped or clipped.
                    Region[] textRegions = graphics.MeasureCharacterRanges( 
                        text, 
                        font, 
                        new RectangleF( 0, 0, float.MaxValue, float.MaxValue ), 
                        measureFormat );

                    // If no region comes back, that side stays empty and counts as zero in the
                    // correction.
                    if( textRegions.Length > 0 )
                        boldTextSize = textRegions[ 0 ].GetBounds( graphics ).Size;

                    // Disposed in the finally block even if measuring throws.
                    Font nonBoldFont = null;
                    try
                    {
                        try
                        {
                            nonBoldFont = new Font( font, FontStyle.Regular );
                        }
                        catch( ArithmeticException )
                        {
                            // Can happen if the font is real big(like 1024, 1000 seems to be ok): the
                            // plain measurement is kept.
                            return textSize;
                        }

                        textRegions = graphics.MeasureCharacterRanges( 
                            text, 
                            nonBoldFont, 
                            new RectangleF( 0, 0, float.MaxValue, float.MaxValue ), 
                            measureFormat );

                        if( textRegions.Length > 0 )
                            nonBoldTextSize = textRegions[ 0 ].GetBounds( graphics ).Size;
                    }
                    finally
                    {
                        if( nonBoldFont != null )
                            nonBoldFont.Dispose();
                    }
                }

                // Example: a plain size of 100x20, bold bounds of 92x18 and regular bounds of
                // 90x18 give 102x20.
                textSize.Width += boldTextSize.Width - nonBoldTextSize.Width;
                textSize.Height += boldTextSize.Height - nonBoldTextSize.Height;
            }

            return textSize;
        }
	}
}
