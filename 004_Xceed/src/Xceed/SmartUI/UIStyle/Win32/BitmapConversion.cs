/*
 * Converts a Bitmap into a 32bpp ARGB bitmap that keeps per-pixel alpha. It saves the image as a
 * BMP to a temporary file and parses the raw file bytes by hand. ConvertBitmapFromFile loads the
 * whole file into m_bytes, and the byte helpers read little-endian fields from that shared buffer.
 * ImageOffsetX/Y and NewWidth/NewHeight optionally select a sub-window of the source pixels. A
 * null result means the file was not a single-plane 32-bit BMP, or that no pixel had an alpha
 * value strictly between 0 and 255.
 */
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.Globalization;
using System.IO;

namespace Xceed.SmartUI.UIStyle.Win32
{
  class BitmapConversion
  {
    #region Constructor

    public BitmapConversion()
    {
    }

    #endregion

    #region Properties

    public int ImageOffsetY
    {
      get
      {
        return m_imageOffsetY;
      }
      set
      {
        m_imageOffsetY = value;
      }
    }

    public int ImageOffsetX
    {
      get
      {
        return m_imageOffsetX;
      }
      set
      {
        m_imageOffsetX = value;
      }
    }

    public int NewHeight
    {
      get
      {
        return m_newHeight;
      }
      set
      {
        m_newHeight = value;
      }
    }

    public int NewWidth
    {
      get
      {
        return m_newWidth;
      }
      set
      {
        m_newWidth = value;
      }
    }

    #endregion

    #region Methods

    /// <summary>
    /// The temporary file is deleted in the finally block, so it is removed even when saving or
    /// parsing throws.
    /// </summary>
    public Bitmap ConvertToArgb( Bitmap bitmap )
    {
      Bitmap newBitmap = null;

      string tempFileName = string.Empty;

      tempFileName = System.IO.Path.GetTempFileName();

      try
      {
        bitmap.Save( tempFileName, System.Drawing.Imaging.ImageFormat.Bmp );

        newBitmap = this.ConvertBitmapFromFile( tempFileName );
      }
      finally
      {
        if( tempFileName.Length > 0 )
        {
          System.IO.File.Delete( tempFileName );
          tempFileName = string.Empty;
        }
      }

      if( newBitmap != null )
        return newBitmap;

      return null;
    }

    /// <summary>
    /// Reads the standard BMP file and info header fields at fixed offsets: signature, file size at
    /// 2, pixel data offset at 10, width at 18, height at 22, planes at 26 and bits per pixel at
    /// 28.
    /// </summary>
    private Bitmap ConvertBitmapFromFile( string fileName )
    {
      char chSig1 = (char)0;
      char chSig2 = (char)0;
      int nFileSize = 0;
      int nImageBitsOffset = 0;
      int nBitmapWidth = 0;
      ushort nImageBitCount = 0;
      ushort nImagePlanes = 0;
      int nBitmapHeight = 0;

      FileStream fileStream = new FileStream( fileName, FileMode.Open );
      int nSize = (int)fileStream.Length;
      m_bytes = new byte[ nSize ];
      int nResult = fileStream.Read( m_bytes, 0, nSize );
      fileStream.Close();

      // A short read yields null rather than parsing a partial buffer.
      if( nResult != nSize )
        return null;

      chSig1 = ByteToChar( 0 );
      chSig2 = ByteToChar( 1 );
      nFileSize = BytesToInt( 2 );
      nImageBitsOffset = BytesToInt( 10 );

      // The header's file size must equal the real file length, which rejects truncated or padded
      // files.
      if( ( chSig1 != 'B' ) || ( chSig2 != 'M' ) || ( nFileSize != nSize ) )
        return null;

      nBitmapWidth = BytesToInt( 18 );
      nBitmapHeight = BytesToInt( 22 );
      nImagePlanes = BytesToShort( 26 );
      nImageBitCount = BytesToShort( 28 );

      if( ( nImagePlanes != 1 ) || ( nImageBitCount != 32 ) )
        return null;

      int nNewBitmapHeight = nBitmapHeight;
      int nNewBitmapWidth = nBitmapWidth;

      // A value of 0 or less keeps the full source dimension.
      if( m_newHeight > 0 )
        nNewBitmapHeight = m_newHeight;

      if( m_newWidth > 0 )
        nNewBitmapWidth = m_newWidth;

      Bitmap bitmapTemp = new Bitmap( nNewBitmapWidth, nNewBitmapHeight, PixelFormat.Format32bppArgb );

      // Each source row takes 4 * width bytes at 32 bits per pixel. ImageOffsetY skips whole rows
      // at the start of the pixel data.
      int nOffset = nImageBitsOffset + ( m_imageOffsetY * nBitmapWidth * 4 );
      int nOffsetx = m_imageOffsetX * 4;
      // With width 10, new width 6 and offsetX 2, each row skips 8 bytes, reads 24, then skips
      // (10-6)*4-8 = 8 more: 40 bytes in total, one full source row.
      int nOffsetNextLine = ( nBitmapWidth - nNewBitmapWidth ) * 4 - nOffsetx;

      bool alphaSet = false;

      // BMP pixel data starts with the bottom row, so rows are filled from the last destination
      // row upward.
      for( int i = nNewBitmapHeight - 1; i >= 0; i-- )
      {
        nOffset += nOffsetx;

        for( int j = 0; j < nNewBitmapWidth; j++ )
        {
          Color color = BytesToColor( nOffset );

          // Only alpha values other than 0 and 255 mark the image as having real transparency.
          if( !alphaSet )
          {
            if( ( color.A != 255 ) && ( color.A != 0 ) )
              alphaSet = true;
          }

          bitmapTemp.SetPixel( j, i, color );
          nOffset += 4;
        }

        nOffset += nOffsetNextLine;
      }

      // Without such a pixel, the built bitmap is dropped and the caller gets null.
      if( alphaSet )
        return bitmapTemp;
      else
        return null;
    }

    /// <summary>
    /// Little-endian 16-bit read: low byte first.
    /// </summary>
    private ushort BytesToShort( int offset )
    {
      return Convert.ToUInt16(
        Convert.ToInt32( m_bytes[ offset ], CultureInfo.InvariantCulture )
        + 256 * Convert.ToInt32( m_bytes[ offset + 1 ], CultureInfo.InvariantCulture ) );
    }

    /// <summary>
    /// Each 32-bit pixel is stored as blue, green, red, alpha, so the bytes are read back in
    /// reverse for FromArgb.
    /// </summary>
    private Color BytesToColor( int offset )
    {
      return Color.FromArgb(
        Convert.ToInt32( m_bytes[ offset + 3 ], CultureInfo.InvariantCulture ),
        Convert.ToInt32( m_bytes[ offset + 2 ], CultureInfo.InvariantCulture ),
        Convert.ToInt32( m_bytes[ offset + 1 ], CultureInfo.InvariantCulture ),
        Convert.ToInt32( m_bytes[ offset ], CultureInfo.InvariantCulture ) );
    }

    /// <summary>
    /// Little-endian 32-bit read; bytes 40,0,0,0 give 40.
    /// </summary>
    private int BytesToInt( int offset )
    {
      return Convert.ToInt32( m_bytes[ offset ], CultureInfo.InvariantCulture )
        + 256 * Convert.ToInt32( m_bytes[ offset + 1 ], CultureInfo.InvariantCulture )
        + 65536 * Convert.ToInt32( m_bytes[ offset + 2 ], CultureInfo.InvariantCulture )
        + 16777216 * Convert.ToInt32( m_bytes[ offset + 3 ], CultureInfo.InvariantCulture );
    }

    private char ByteToChar( int offset )
    {
      return Convert.ToChar( m_bytes[ offset ], CultureInfo.InvariantCulture );
    }

    #endregion

    #region Privates members
    /// <summary>
    /// Holds the entire file after ConvertBitmapFromFile; all the byte helpers index into it.
    /// </summary>
    private byte[] m_bytes = null;
    private int m_imageOffsetX = 0;
    private int m_imageOffsetY = 0;
    private int m_newHeight = 0;
    private int m_newWidth = 0;
    #endregion
  }
}
