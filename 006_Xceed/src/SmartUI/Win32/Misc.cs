using System;
using System.Drawing;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace Xceed.SmartUI.Win32
{
	internal class Misc
	{
		// DRAWING >
		[DllImport("User32.dll", EntryPoint = "DrawTextA", CharSet = CharSet.Ansi)]
			private static extern int DrawText(
			IntPtr hdc,				// handle to device context
			string lpString,		// pointer to string to draw
			int textLength,			// length of string
			ref win32rect rect,	// pointer to struct with formatting dimensions
			uint format				// text-drawing flags
			);

		[DllImport("User32.dll", EntryPoint = "DrawTextW", CharSet = CharSet.Unicode)]
			private static extern int DrawTextUnicode(
			IntPtr hdc,				// handle to device context
			string lpString,		// pointer to string to draw
			int textLength,			// length of string
			ref win32rect rect,	// pointer to struct with formatting dimensions
			uint format				// text-drawing flags
			);

		[DllImport("gdi32.dll")]
			private static extern int DeleteObject(
			IntPtr handle			// handle to value to free
			);

		[DllImport("gdi32.dll")]
			private static extern IntPtr SelectObject(
			IntPtr hdc,				// handle to device context
			IntPtr handle			// handle to object
			);

		[DllImport("gdi32.dll")]
			private static extern int SetTextColor(
			IntPtr hdc,				// handle of device context
			int color				// text color
			);

		[DllImport("gdi32.dll")]
			private static extern int SetBkMode(
			IntPtr hdc,				// handle of device context
			int mode				// background erase mode
			);

		/// <summary>
		/// Draws text using the native Win32 API. On Windows 9x, draws it
		/// with GDI+ instead. If the Unicode call fails, falls back to the
		/// ANSI one.
		/// </summary>
		/// <param name="graphics">Current graphic used to draw. Must not be null.</param>
		/// <param name="bounds">Bounds where to draw text.</param>
		/// <param name="font">Font used when drawing. Must not be null.</param>
		/// <param name="text">String to be drawn. Must not be null.</param>
		public static void DrawTextBox( Graphics graphics, 
			Rectangle bounds,
			Font font,
			Color foreColor,
			string text )
		{
			OperatingSystem osinfo = Environment.OSVersion;

			// Matches Windows 95 and 98 (9x platform, version 4.x below 4.90), which are drawn
			// with GDI+ instead of the native calls.
			if ( (osinfo.Platform == PlatformID.Win32Windows) && (osinfo.Version.Major == 4) && (osinfo.Version.Minor < 90) )
			{
                using (SolidBrush brush = new SolidBrush(foreColor))
                {
                    using (StringFormat format = new StringFormat(StringFormatFlags.NoWrap))
                    {
                        format.Trimming = StringTrimming.None;
                        graphics.DrawString(text, font, brush, bounds, format);
                        return;
                    }
                }
			}

			// The HDC from GetHdc ignores the Graphics transform, so the translation is added by
			// hand. Scale and rotation are not applied.
			bounds.Offset( (int) graphics.Transform.OffsetX, (int) graphics.Transform.OffsetY );

			// We need hDC to use hfont.
			IntPtr hdc = graphics.GetHdc(); 

			// If no device context is available, nothing is drawn.
			if ( hdc != IntPtr.Zero )
			{
				win32rect aRect = new win32rect( bounds );

				try
				{
					// var declaration
					IntPtr hFont		= font.ToHfont();
					// The old font is kept so it can be selected back before hFont is deleted.
					IntPtr oldFont		= SelectObject( hdc, hFont);
					// Builds a COLORREF in 0x00BBGGRR order. For example R=0x12, G=0x34, B=0x56
					// gives 0x563412.
					int oldTextColor	= SetTextColor( hdc, 
						(foreColor.B & 0xff) << 16
						| 	(foreColor.G & 0xff) << 8
						|	foreColor.R & 0xff );
					// Mode 1 draws text without filling its background, so what is already under
					// the text stays visible.
					int oldBkMode		= SetBkMode( hdc, 1 );

					try
					{
						DrawTextUnicode( hdc, text, text.Length, ref aRect, 0x2000 );
					}
					catch
					{
						// A failed call into the Unicode entry point throws, for example when it
						// cannot be found, so the ANSI entry point is tried with the same
						// arguments.
						DrawText( hdc, text, text.Length, ref aRect, 0x2000 );
					}

					// State is restored in reverse order, and the font is deselected before
					// DeleteObject, because a GDI object should not be deleted while it is still
					// selected.
					SetBkMode( hdc, oldBkMode );
					SetTextColor( hdc, oldTextColor );
					SelectObject( hdc, oldFont );
					DeleteObject( hFont );
				}
				finally
				{
					// The HDC must be released before the Graphics can be used again, even if
					// drawing threw.
					graphics.ReleaseHdc( hdc );
				}
			}
		}
		// DRAWING <

		#region Win32 STRUCT definitions

		private struct win32rect
		{
			/// <summary>
			/// The field order must match the native RECT layout of left, top, right, bottom.
			/// </summary>
			public int left;
			public int top;
			public int right;
			public int bottom;

			internal win32rect( Rectangle rectangle )
			{
				left	= rectangle.Left;
				top		= rectangle.Top;
				right	= rectangle.Right;
				bottom	= rectangle.Bottom;
			}
		}

		#endregion

	}
}
