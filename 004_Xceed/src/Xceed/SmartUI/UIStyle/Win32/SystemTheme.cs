/*
 * Reads the active Windows visual style through uxtheme and turns skin descriptions into entries
 * for a .NET resource writer. Static helpers report whether theming is on, map the current color
 * variant to ColorSchemes, and build a cache file path under the temp folder keyed by theme file,
 * color, size and screen DPI. Text helpers parse INI-style sections, comma lists with nested
 * parentheses, margins and colors, while native helpers pull raw resource data and bitmaps out of
 * a module loaded as data. SystemSkin holds the properties of one skin, and ConvertToResources
 * writes a skin type string plus suffixed sub-entries under one name.
 */
using System;
using System.Collections;
using System.Drawing;
using System.Resources;
using System.Runtime.InteropServices;
using System.Text;
using System.IO;
using System.Security;
using System.Globalization;

namespace Xceed.SmartUI.UIStyle.Win32
{
  internal class SystemTheme
  {
    internal enum BackgroundType
    {
      None,
      ImageFile,
      BorderFill
    }

    internal enum ImageLayout
    {
      None,
      Vertical,
      Horizontal
    }

    internal enum FillStyle
    {
      None,
      Solid,
      VertGradient
    }

    internal enum GlyphStyle
    {
      None,
      ImageGlyph
    }

    internal enum TrueSizeScalingStyle
    {
      None,
      Dpi,
      Size
    }

    /// <summary>
    /// Values returned by GetCurrentColorScheme; None covers both inactive theming and any color
    /// variant name not in its switch.
    /// </summary>
    public enum ColorSchemes
    {
      None,
      Blue,
      OliveGreen,
      Silver
    }

    [ DllImport( "uxtheme.dll" ) ]
    private static extern bool IsThemeActive();

    /// <summary>
    /// Fills three caller-sized Unicode buffers with the theme file path, the color variant name
    /// and the size variant name; each max argument is a count of characters.
    /// </summary>
    [ DllImport( "uxtheme.dll", CharSet = CharSet.Unicode ) ]
    private static extern int GetCurrentThemeName(
      StringBuilder themeFileName, int maxNameChars,
      StringBuilder colorBuff, int maxColorChars,
      StringBuilder sizeBuff, int maxSizeChars
    );

    /// <summary>
    /// Bound to RtlMoveMemory so that raw bytes at an unmanaged address can be copied straight into
    /// a managed byte array.
    /// </summary>
    [ DllImport( "kernel32.dll", EntryPoint = "RtlMoveMemory" ) ]
    private static extern void CopyMemory(
      byte[] destination,
      IntPtr source,
      int length
    );

    [ DllImport( "kernel32.dll", EntryPoint = "LoadLibraryExA" ) ]
    private static extern IntPtr LoadLibraryEx(
      StringBuilder fileName,
      int handle,
      int flags
    );

    [ DllImport( "kernel32.dll" ) ]
    private static extern int SizeofResource(
      IntPtr instance,
      IntPtr resourceID
    );

    [ DllImport( "kernel32.dll", EntryPoint = "FindResourceA" ) ]
    private static extern IntPtr FindResource(
      IntPtr instance,
      StringBuilder name,
      StringBuilder typeName
    );

    [ DllImport( "kernel32.dll" ) ]
    private static extern IntPtr LoadResource(
      IntPtr instance,
      IntPtr resourceID
    );

    [ DllImport( "kernel32.dll" ) ]
    private static extern IntPtr LockResource(
      IntPtr resourceID
    );

    [ DllImport( "kernel32.dll", EntryPoint = "FormatMessageW", CharSet = CharSet.Unicode ) ]
    private static extern int FormatMessage(
      int flags,
      IntPtr source,
      int messageID,
      int languageID,
      StringBuilder buffer,
      int bufferSize,
      int arguments
    );

    [ DllImport( "kernel32.dll" ) ]
    private static extern int FreeLibrary(
      IntPtr library
    );

    [ DllImport( "user32.dll", EntryPoint = "LoadBitmapA" ) ]
    private static extern IntPtr LoadBitmap(
      IntPtr instance,
      StringBuilder fileName
    );

    [ DllImport( "user32.dll", EntryPoint = "LoadBitmapA" ) ]
    private static extern IntPtr LoadBitmap(
      IntPtr instance,
      int resourceID
    );

    [ DllImport( "gdi32.dll" ) ]
    private static extern int DeleteObject( IntPtr handle );

    /// <summary>
    /// Flag values passed to FormatMessage and LoadLibraryEx; the three load flags are combined in
    /// LoadBitmapFromDLL.
    /// </summary>
    private const int FORMAT_MESSAGE_FROM_STRING = 0x00000400;
    private const int DONT_RESOLVE_DLL_REFERENCES = 0x00000001;
    private const int LOAD_LIBRARY_AS_DATAFILE = 0x00000002;
    private const int LOAD_IGNORE_CODE_AUTHZ_LEVEL = 0x00000010;

    /// <summary>
    /// Returns the named resource of the given type from a loaded module as text, or an empty
    /// string when it is missing, cannot be locked or has size zero. It first lets FormatMessage
    /// read the data as a format string and keeps that result only if the character count equals
    /// the resource size; otherwise it copies the raw bytes and decodes them itself.
    /// </summary>
    private static string LoadResourcesData( IntPtr instance, string category, string id )
    {
      IntPtr id_ptr = FindResource( instance, new StringBuilder( id ), new StringBuilder( category ) );

      if( id_ptr != IntPtr.Zero )
      {
        int res_size = SizeofResource( instance, id_ptr );

        StringBuilder res_name = new StringBuilder( res_size );
        IntPtr res_id_ptr = LoadResource( instance, id_ptr );

        if( LockResource( res_id_ptr ) != IntPtr.Zero )
        {
          if( res_size > 0 )
          {
            // FormatMessage returns the number of characters it wrote, so a match with res_size
            // means the whole resource was taken in.
            int res_size_found = FormatMessage( FORMAT_MESSAGE_FROM_STRING, res_id_ptr, 0, 0, res_name, res_size, 0 );
            if( res_size_found == res_size )
            {
              return res_name.ToString();
            }

            byte[] data = new byte[ res_size ];

            CopyMemory( data, res_id_ptr, res_size );

            StringBuilder s = null;
            int empty_bytes = 0;
            int byte_bytes = 0;

            // Looks at the odd-indexed bytes among the first 50 (at most 25 of them); in UTF-16
            // text holding ASCII-range characters those high bytes are zero, so more zeros than
            // non-zeros selects the wide-character branch.
            for( int byte_index = 1; byte_index < Math.Min( res_size, 50 ); byte_index += 2 )
            {
              if( data[ byte_index ] == 0 )
              {
                empty_bytes++;
              }
              else
              {
                byte_bytes++;
              }
            }

            // Wide path: keeps only the low byte of each two-byte unit and turns zero units into
            // commas, so strings separated by nulls become a comma list. Example: bytes
            // A,0,0,0,B,0,0,0,0,0 give "A,B,,", and the trailing pair is removed to leave "A,B".
            if( empty_bytes > byte_bytes )
            {
              // wcstombs
              s = new StringBuilder( res_size / 2 );
              for( int byte_index = 0; byte_index < res_size; byte_index += 2 )
              {
                if( data[ byte_index ] == (byte)0 )
                {
                  s.Append( ',' );
                }
                else
                {
                  s.Append( Convert.ToChar( data[ byte_index ], System.Globalization.CultureInfo.InvariantCulture ) );
                }
              }

              if( s[ s.Length - 1 ] == ',' && s[ s.Length - 2 ] == ',' )
              {
                s.Remove( s.Length - 2, 2 );
              }
            }
            else
            {
              // Narrow path: each byte becomes one character in the Latin-1 range, without any
              // code page conversion.
              s = new StringBuilder( res_size );
              for( int byte_index = 0; byte_index < res_size; byte_index++ )
              {
                s.Append( Convert.ToChar( data[ byte_index ], System.Globalization.CultureInfo.InvariantCulture ) );
              }
            }

            return s.ToString();
          }
        }
      }

      return string.Empty;
    }

    /// <summary>
    /// Any exception from the native call, such as uxtheme.dll being absent, is reported as theming
    /// not being available.
    /// </summary>
    public static bool IsAvailable
    {
      get
      {
        try
        {
          return IsThemeActive();
        }
        catch
        {
          return false;
        }
      }
    }

    public static ColorSchemes GetCurrentColorScheme()
    {
      if( !IsAvailable )
      {
        return ColorSchemes.None;
      }

      // Buffer capacities given in characters, matching the max counts passed to
      // GetCurrentThemeName; only the color buffer is used here.
      int nameChars = 0x400;
      StringBuilder name = new StringBuilder( nameChars );
      int colorChars = 0x100;
      StringBuilder colorBuff = new StringBuilder( colorChars );
      int sizeChars = 0x100;
      StringBuilder sizeBuff = new StringBuilder( sizeChars );

      GetCurrentThemeName( name, nameChars, colorBuff, colorChars, sizeBuff, sizeChars );

      // The comparison is exact and case-sensitive on the color variant name that uxtheme reports.
      switch( colorBuff.ToString() )
      {
        case "NormalColor":
          return ColorSchemes.Blue;

        case "HomeStead":
          return ColorSchemes.OliveGreen;

        case "Metallic":
          return ColorSchemes.Silver;
      }

      return ColorSchemes.None;
    }

    /// <summary>
    /// A new GDI+ bitmap takes its resolution from the screen, so a 1x1 bitmap created and disposed
    /// at once yields the horizontal DPI, for example 96 or 120.
    /// </summary>
    internal static int GetScreenDpi()
    {
      int screenDpi = 96;

      using( Bitmap screen = new Bitmap( 1, 1 ) )
      {
        screenDpi = (int)screen.HorizontalResolution;
      }

      return screenDpi;
    }

    /// <summary>
    /// Returns the full path of the .resources file for the current theme, or an empty string when
    /// theming is off. Only the containing directory is created here, and any failure to create it
    /// is rethrown as UIStyleException with the directory path in the message.
    /// </summary>
    public static string GetResourcesFileName()
    {
      if( !IsAvailable )
      {
        return string.Empty;
      }

      int nameChars = 0x400;
      StringBuilder name = new StringBuilder( nameChars );
      int colorChars = 0x100;
      StringBuilder colorBuff = new StringBuilder( colorChars );
      int sizeChars = 0x100;
      StringBuilder sizeBuff = new StringBuilder( sizeChars );

      GetCurrentThemeName( name, nameChars, colorBuff, colorChars, sizeBuff, sizeChars );

      // The directory is versioned by the runtime core library (the assembly of object), giving
      // for example <temp>\Xceed.SmartUI\v<runtime version>.
      string directory_name = Path.Combine( System.IO.Path.GetTempPath(), @"Xceed.SmartUI" + System.IO.Path.DirectorySeparatorChar + @"v" + typeof( object ).Assembly.GetName().Version.ToString() );

      if( !Directory.Exists( directory_name ) )
      {
        try
        {
          Directory.CreateDirectory( directory_name );
        }
        catch( System.IO.IOException ex )
        {
          throw new UIStyleException( "Cannot resource file cannot be created " + directory_name, ex );
        }
        catch( System.Security.SecurityException ex )
        {
          throw new UIStyleException( "Insufficient permissions to create the resource file " + directory_name, ex );
        }
        catch( System.Exception ex ) // unknown error
        {
          throw new UIStyleException( "Unexpected error while creating the resource file " + directory_name, ex );
        }
      }

      // The file name joins the base version, the theme file name without extension, the color and
      // size variant names and the DPI; a theme Luna.msstyles with NormalColor, NormalSize at 96
      // DPI gives "v3.3.Luna.NormalColor.NormalSize.96dpi.resources".
      return Path.Combine( directory_name, "v" + _XceedVersionInfo.BaseVersion + "." + Path.GetFileNameWithoutExtension( name.ToString() ) + "." + colorBuff.ToString() + "." + sizeBuff.ToString() + "." + GetScreenDpi().ToString( CultureInfo.InvariantCulture ) + "dpi.resources" );
    }

    /// <summary>
    /// Property bag for one themed skin; fields are assigned from outside, and ConvertToResources
    /// reads them and may also overwrite Bitmap, GlyphImage, ContentMargins and FillType while
    /// writing.
    /// </summary>
    internal class SystemSkin
    {
      /// <summary>
      /// Each MinDpi value pairs with the Image of the same number; a value of 0 turns that DPI
      /// threshold off.
      /// </summary>
      public int MinDpi1 = 0;
      public int MinDpi2 = 0;
      public int MinDpi3 = 0;
      public System.Drawing.Bitmap Image1 = null;
      public System.Drawing.Bitmap Image2 = null;
      public System.Drawing.Bitmap Image3 = null;
      public System.Drawing.Size ImageSelectType = System.Drawing.Size.Empty;
      public SystemTheme.TrueSizeScalingStyle TrueSizeScalingType = SystemTheme.TrueSizeScalingStyle.None;
      public System.Drawing.Size MinSize1 = System.Drawing.Size.Empty;
      public System.Drawing.Size MinSize2 = System.Drawing.Size.Empty;
      public System.Drawing.Size NormalSize = System.Drawing.Size.Empty;
      public bool SourceShrink = false;
      public bool UniformSizing = false;

      public bool MirrorImage = true;
      public bool SaveContentMargins = false;
      public bool SaveTextColor = false;
      public bool GlyphTransparent = false;
      public System.Drawing.Bitmap GlyphImage = null;

      public Borders Borders = Borders.All;
      /// <summary>
      /// ImageID selects the frame inside a strip of ImageCount frames laid out as ImageLayout
      /// says.
      /// </summary>
      public int ImageID = 0;
      public SystemTheme.BackgroundType BackgroundType = BackgroundType.None;
      public System.Drawing.Color BorderColorHint = System.Drawing.Color.Empty;
      public Margins ContentMargins = Margins.Empty;
      public System.Drawing.Bitmap Bitmap = null;
      public System.Drawing.Color FillColorHint = System.Drawing.Color.Empty;
      public Font Font = null;
      public int ImageCount = 0;
      public SystemTheme.ImageLayout ImageLayout = ImageLayout.None;
      public Margins SizingMargins = Margins.Empty;
      public ImageStyle SizingType = ImageStyle.Stretch;
      public System.Drawing.Color TextColor = System.Drawing.Color.Empty;
      public System.Drawing.Color FillColor = System.Drawing.Color.Empty;
      public System.Drawing.Color BorderColor = System.Drawing.Color.Empty;
      public bool Transparent = false;
      public System.Drawing.Color TransparentColor = System.Drawing.Color.Empty;
      public SystemTheme.FillStyle FillType = FillStyle.None;
      public int GradientRatio1 = 0;
      public System.Drawing.Color GradientColor1 = System.Drawing.Color.Empty;
      public int GradientRatio2 = 0;
      public System.Drawing.Color GradientColor2 = System.Drawing.Color.Empty;
      public int BorderSize = 0;
      public int TrueSizeStretchMark = 0;
      public SystemTheme.GlyphStyle GlyphType = SystemTheme.GlyphStyle.None;
      public ContentAlignment ContentAlignment = ContentAlignment.MiddleCenter;

      /// <summary>
      /// Writes the skin under name as a type string, then adds sub-entries named name plus a
      /// suffix such as .Image, .Margins or .Glyph. An ImageFile skin with no usable bitmap returns
      /// without writing anything, and a None background writes only the string "None".
      /// </summary>
      internal void ConvertToResources( string name, IResourceWriter writer )
      {
        switch( this.BackgroundType )
        {
          case BackgroundType.None:
            {
              writer.AddResource( name, "None" );
            }
            break;

          case BackgroundType.ImageFile:
            {
              if( this.Bitmap == null )
              {
                // DPI-based choice when no Bitmap was set: Image3 wins over Image2, and each needs
                // the screen DPI strictly above its threshold. With MinDpi2 = 120, MinDpi3 = 192
                // and a 144 DPI screen, Image2 is used; at exactly 120 DPI Image1 stays.
                if( this.TrueSizeScalingType == SystemTheme.TrueSizeScalingStyle.Dpi )
                {
                  this.Bitmap = this.Image1;

                  int screenDpi = SystemTheme.GetScreenDpi();

                  if( ( this.MinDpi3 > 0 ) && ( screenDpi > this.MinDpi3 ) && ( this.Image3 != null ) )
                  {
                    this.Bitmap = this.Image3;
                  }
                  else if( ( this.MinDpi2 > 0 ) && ( screenDpi > this.MinDpi2 ) && ( this.Image2 != null ) )
                  {
                    this.Bitmap = this.Image2;
                  }
                }
                else
                {
                  this.Bitmap = this.Image1;
                }
              }

              if( this.Bitmap == null )
              {
                return;
              }

              BitmapConversion bmc = new BitmapConversion();

              System.Drawing.Bitmap imageToSave = null;
              System.Drawing.Bitmap glyphToSave = null;

              // Without an explicit glyph, Image2 is used as the glyph source.
              if( this.GlyphImage == null )
              {
                this.GlyphImage = this.Image2;
              }

              if( this.ImageCount > 1 )
              {
                int colCount = 1;
                int rowCount = 1;
                int colSelect = 0;
                int rowSelect = 0;

                if( this.ImageLayout == SystemTheme.ImageLayout.Vertical )
                {
                  rowCount = this.ImageCount;
                  rowSelect = this.ImageID * this.Bitmap.Height / rowCount;
                }
                else
                {
                  colCount = this.ImageCount;
                  colSelect = this.ImageID * this.Bitmap.Width / colCount;
                }

                // Any layout other than Vertical, None included, slices the strip horizontally.
                // Example: ImageCount 4, ImageID 2, height 80 gives frames 20 high, a source row
                // of 40 and ImageOffsetY (4 - 2 - 1) * 80 / 4 = 20, which counts from the bottom.
                if( this.ImageLayout == SystemTheme.ImageLayout.Vertical )
                {
                  rowCount = this.ImageCount;
                  rowSelect = this.ImageID * this.Bitmap.Height / rowCount;
                  bmc.NewHeight = this.Bitmap.Height / rowCount;
                  bmc.ImageOffsetY = ( this.ImageCount - this.ImageID - 1 ) * this.Bitmap.Height / rowCount;
                }
                else
                {
                  colCount = this.ImageCount;
                  colSelect = this.ImageID * this.Bitmap.Width / colCount;
                  bmc.NewWidth = this.Bitmap.Width / colCount;
                  bmc.ImageOffsetX = this.ImageID * this.Bitmap.Width / colCount;
                }

                // The temporary bitmap has the size of one frame; the chosen frame is drawn over
                // it at 1:1, and a clone is kept because the temporary is disposed at the end of
                // the using block.
                using( System.Drawing.Bitmap tempBitmap = new System.Drawing.Bitmap( this.Bitmap, this.Bitmap.Width / colCount, this.Bitmap.Height / rowCount ) )
                {
                  using( Graphics g = Graphics.FromImage( tempBitmap ) )
                  {
                    g.DrawImage( this.Bitmap, new Rectangle( Point.Empty, tempBitmap.Size ), colSelect, rowSelect, tempBitmap.Width, tempBitmap.Height, GraphicsUnit.Pixel );
                    imageToSave = (System.Drawing.Bitmap)tempBitmap.Clone();
                  }
                }

                // The glyph is sliced with the same frame count and ImageID as the main image, but
                // by its own width or height.
                if( this.GlyphImage != null )
                {
                  if( this.ImageLayout == SystemTheme.ImageLayout.Vertical )
                  {
                    rowCount = this.ImageCount;
                    rowSelect = this.ImageID * this.GlyphImage.Height / rowCount;
                  }
                  else
                  {
                    colCount = this.ImageCount;
                    colSelect = this.ImageID * this.GlyphImage.Width / colCount;
                  }

                  using( System.Drawing.Bitmap tempBitmap = new System.Drawing.Bitmap( this.GlyphImage, this.GlyphImage.Width / colCount, this.GlyphImage.Height / rowCount ) )
                  {
                    using( Graphics g = Graphics.FromImage( tempBitmap ) )
                    {
                      g.DrawImage( this.GlyphImage, new Rectangle( Point.Empty, tempBitmap.Size ), colSelect, rowSelect, tempBitmap.Width, tempBitmap.Height, GraphicsUnit.Pixel );
                      glyphToSave = (System.Drawing.Bitmap)tempBitmap.Clone();
                    }
                  }
                }
              }
              else
              {
                imageToSave = this.Bitmap;
              }

              System.Drawing.Bitmap argbBitmap = null;

              // Any failure of the ARGB conversion is swallowed and leads to the fallback below,
              // where the frame is cut again from Bitmap.
              try
              {
                argbBitmap = bmc.ConvertToArgb( this.Bitmap );
              }
              catch
              {

              }

              if( argbBitmap == null )
              {
                if( this.ImageCount > 1 )
                {
                  int colCount = 1;
                  int rowCount = 1;
                  int colSelect = 0;
                  int rowSelect = 0;

                  if( this.ImageLayout == SystemTheme.ImageLayout.Vertical )
                  {
                    rowCount = this.ImageCount;
                    rowSelect = this.ImageID * this.Bitmap.Height / rowCount;
                  }
                  else
                  {
                    colCount = this.ImageCount;
                    colSelect = this.ImageID * this.Bitmap.Width / colCount;
                  }

                  using( System.Drawing.Bitmap tempBitmap = new System.Drawing.Bitmap( this.Bitmap, this.Bitmap.Width / colCount, this.Bitmap.Height / rowCount ) )
                  {
                    using( Graphics g = Graphics.FromImage( tempBitmap ) )
                    {
                      g.DrawImage( this.Bitmap, new Rectangle( Point.Empty, tempBitmap.Size ), colSelect, rowSelect, tempBitmap.Width, tempBitmap.Height, GraphicsUnit.Pixel );
                      imageToSave = (System.Drawing.Bitmap)tempBitmap.Clone();
                    }
                  }
                }
                else
                {
                  imageToSave = this.Bitmap;
                }

                // Color-key transparency for the fallback image: TransparentColor if one is set,
                // else the color of the top-left pixel.
                if( this.Transparent )
                {
                  System.Drawing.Color res = this.TransparentColor;
                  if( res == Color.Empty )
                  {
                    res = imageToSave.GetPixel( 0, 0 );
                  }

                  imageToSave.MakeTransparent( res );
                }
              }
              else
              {
                imageToSave = argbBitmap;
              }

              // The glyph gets the same rule, but only when GlyphTransparent is set and a glyph
              // frame was cut.
              if( ( glyphToSave != null ) && ( this.GlyphTransparent ) )
              {
                if( this.TransparentColor != Color.Empty )
                {
                  glyphToSave.MakeTransparent( this.TransparentColor );
                }
                else
                {
                  glyphToSave.MakeTransparent( glyphToSave.GetPixel( 0, 0 ) );
                }
              }

              switch( this.SizingType )
              {
                case ImageStyle.Stretch:
                {
                  if( this.GlyphType == SystemTheme.GlyphStyle.None )
                  {
                    writer.AddResource( name, "StretchImageSkin" );
                  }
                  else
                  {
                    writer.AddResource( name, "StretchImageGlyphSkin" );
                    writer.AddResource( name + ".Glyph", glyphToSave );
                  }

                  // Margins are stored as "Left,Right,Top,Bottom"; for example Left 3, Right 3,
                  // Top 2, Bottom 4 is written as "3,3,2,4".
                  writer.AddResource( name + ".Margins", this.SizingMargins.Left.ToString() + "," + this.SizingMargins.Right.ToString() + "," + this.SizingMargins.Top.ToString() + "," + this.SizingMargins.Bottom.ToString() );
                  writer.AddResource( name + ".Image", imageToSave );
                }
                break;

                case ImageStyle.Tile:
                {
                  writer.AddResource( name, "TileImageSkin" );
                  writer.AddResource( name + ".Margins", this.SizingMargins.Left.ToString() + "," + this.SizingMargins.Right.ToString() + "," + this.SizingMargins.Top.ToString() + "," + this.SizingMargins.Bottom.ToString() );
                  writer.AddResource( name + ".Image", imageToSave );
                }
                break;

                case ImageStyle.TrueSize:
                {
                  writer.AddResource( name, "TrueSizeImageSkin" );
                  writer.AddResource( name + ".Alignment", this.ContentAlignment );
                  writer.AddResource( name + ".Image", imageToSave );
                }
                break;
              }

              // The MirrorImage entry exists only when mirroring is off; when mirroring is on,
              // nothing is written for it.
              if( !this.MirrorImage )
              {
                writer.AddResource( name + ".MirrorImage", false );
              }

              if( this.SaveContentMargins )
              {
                // When every content margin is zero, the sizing margins are written in their
                // place, and ContentMargins keeps that value afterwards.
                if( ( this.ContentMargins.Left == 0 ) && ( this.ContentMargins.Top == 0 )
                 && ( this.ContentMargins.Bottom == 0 ) && ( this.ContentMargins.Right == 0 ) )
                {
                  this.ContentMargins = this.SizingMargins;
                }

                writer.AddResource( name + ".ContentMargins", this.ContentMargins.Left.ToString() + "," + this.ContentMargins.Right.ToString() + "," + this.ContentMargins.Top.ToString() + "," + this.ContentMargins.Bottom.ToString() );
              }
            }
            break;

          case BackgroundType.BorderFill:
            {
              // A BorderFill with no fill style is treated as Solid, so this path always writes a
              // skin entry.
              if( this.FillType == SystemTheme.FillStyle.None )
              {
                this.FillType = SystemTheme.FillStyle.Solid;
              }

              switch( this.FillType )
              {
                case FillStyle.None:
                  break;

                case FillStyle.Solid:
                {
                  writer.AddResource( name, "SolidSkin" );
                  writer.AddResource( name + ".Borders", this.Borders.ToString() );
                  writer.AddResource( name + ".BorderColor", this.BorderColor );

                  // An empty FillColor falls back to FillColorHint.
                  if( this.FillColor != Color.Empty )
                  {
                    writer.AddResource( name + ".FillColor", this.FillColor );
                  }
                  else
                  {
                    writer.AddResource( name + ".FillColor", this.FillColorHint );
                  }
                }
                break;

                case FillStyle.VertGradient:
                {
                  writer.AddResource( name, "GradientSkin" );
                  writer.AddResource( name + ".GradientStyle", "VerticalGradient" );
                  writer.AddResource( name + ".Color1", this.GradientColor1 );
                  writer.AddResource( name + ".Color2", this.GradientColor2 );
                  writer.AddResource( name + ".Margins", this.ContentMargins.Left.ToString() + "," + this.ContentMargins.Right.ToString() + "," + this.ContentMargins.Top.ToString() + "," + this.ContentMargins.Bottom.ToString() );
                }
                break;
              }
            }
            break;
        }
      }
    }

    /// <summary>
    /// Loads a bitmap by integer resource ID from a module mapped as a data file, so the module's
    /// code is not run and its imports are not resolved. It returns null when either the module or
    /// the bitmap cannot be loaded. The GDI bitmap handle and the module are released before
    /// returning, after Image.FromHbitmap has built the GDI+ bitmap.
    /// </summary>
    private static System.Drawing.Bitmap LoadBitmapFromDLL( string dllFileName, int resourceID )
    {
      IntPtr resourceDLL = IntPtr.Zero;
      IntPtr bitmapHandle = IntPtr.Zero;
      System.Drawing.Bitmap glyph = null;

      StringBuilder dllFileName_sb = new StringBuilder( dllFileName );
      resourceDLL = LoadLibraryEx( dllFileName_sb, 0, LOAD_IGNORE_CODE_AUTHZ_LEVEL | DONT_RESOLVE_DLL_REFERENCES | LOAD_LIBRARY_AS_DATAFILE );

      if( resourceDLL != IntPtr.Zero )
      {
        bitmapHandle = LoadBitmap( resourceDLL, resourceID );
        if( bitmapHandle != IntPtr.Zero )
        {
          glyph = System.Drawing.Image.FromHbitmap( bitmapHandle );
        }
      }

      if( bitmapHandle != IntPtr.Zero )
      {
        DeleteObject( bitmapHandle );
        bitmapHandle = IntPtr.Zero;
      }

      if( resourceDLL != IntPtr.Zero )
      {
        FreeLibrary( resourceDLL );
        resourceDLL = IntPtr.Zero;
      }

      return glyph;
    }

    /// <summary>
    /// Splits on commas at parenthesis depth zero and trims each part; "rgb(1,2,3), 5,
    /// rect(0,1,2,3)" gives "rgb(1,2,3)", "5" and "rect(0,1,2,3)". An empty string gives a single
    /// empty element, and a trailing comma adds an empty last element.
    /// </summary>
    private static string[] GetParamsFromString( string parameters )
    {
      ArrayList array = new ArrayList();

      int parenthesisLevel = 0;
      int startParam = 0;
      for( int i = 0; i < parameters.Length; i++ )
      {
        if( parameters[ i ] == '(' )
        {
          parenthesisLevel++;
        }
        else if( parameters[ i ] == ')' )
        {
          parenthesisLevel--;
        }
        else if( ( parameters[ i ] == ',' ) && ( parenthesisLevel == 0 ) )
        {
          array.Add( parameters.Substring( startParam, i - startParam ).Trim() );
          startParam = i + 1;
        }
      }

      array.Add( parameters.Substring( startParam ).Trim() );

      return (string[])array.ToArray( typeof( string ) );
    }

    /// <summary>
    /// Parses "rect(a,b,c,d)" by stripping the five-character prefix and the last character, then
    /// passes the parts to Margins in the order a, c, b, d; "rect(1,2,3,4)" becomes
    /// Margins(1,3,2,4). Any other text gives Margins.Empty. Convert.ToInt32 accepts spaces around
    /// each number.
    /// </summary>
    private static Margins GetDrawMarginsFromString( string margins )
    {
      Margins res = Margins.Empty;

      if( margins.StartsWith( "rect(" ) )
      {
        string args = margins.Substring( 5, margins.Length - 6 );
        string[] argsArray = args.Split( ',' );

        res = new Margins( System.Convert.ToInt32( argsArray[ 0 ], System.Globalization.CultureInfo.InvariantCulture ),
                           System.Convert.ToInt32( argsArray[ 2 ], System.Globalization.CultureInfo.InvariantCulture ),
                           System.Convert.ToInt32( argsArray[ 1 ], System.Globalization.CultureInfo.InvariantCulture ),
                           System.Convert.ToInt32( argsArray[ 3 ], System.Globalization.CultureInfo.InvariantCulture ) );
      }

      return res;
    }

    /// <summary>
    /// Accepts "argb(a,r,g,b)", "rgb(r,g,b)" or anything ColorConverter reads, such as a known
    /// color name or #RRGGBB. Components outside 0 to 255 make FromArgb throw.
    /// </summary>
    private static Color GetColorFromString( string colorName )
    {
      Color result = Color.Empty;

      if( colorName.StartsWith( @"argb(" ) )
      {
        string color = colorName.Substring( 5, colorName.Length - 6 );
        string[] color_part = color.Split( ',' );
        result = Color.FromArgb( System.Convert.ToInt32( color_part[ 0 ], System.Globalization.CultureInfo.InvariantCulture ),
                                 System.Convert.ToInt32( color_part[ 1 ], System.Globalization.CultureInfo.InvariantCulture ),
                                 System.Convert.ToInt32( color_part[ 2 ], System.Globalization.CultureInfo.InvariantCulture ),
                                 System.Convert.ToInt32( color_part[ 3 ], System.Globalization.CultureInfo.InvariantCulture ) );
        // A zero alpha becomes fully opaque unless all channels are zero: "argb(0,255,0,0)" gives
        // opaque red, while "argb(0,0,0,0)" gives Color.Transparent.
        if( result.A == 0 )
        {
          if( ( result.R == 0 ) && ( result.G == 0 ) && ( result.B == 0 ) )
          {
            result = Color.Transparent;
          }
          else
          {
            result = Color.FromArgb( result.R, result.G, result.B );
          }
        }
      }
      else if( colorName.StartsWith( @"rgb(" ) )
      {
        string color = colorName.Substring( 4, colorName.Length - 5 );
        string[] color_part = color.Split( ',' );
        result = Color.FromArgb( System.Convert.ToInt32( color_part[ 0 ], System.Globalization.CultureInfo.InvariantCulture ),
                                 System.Convert.ToInt32( color_part[ 1 ], System.Globalization.CultureInfo.InvariantCulture ),
                                 System.Convert.ToInt32( color_part[ 2 ], System.Globalization.CultureInfo.InvariantCulture ) );
      }
      else
      {
        ColorConverter cs = new ColorConverter();
        result = (Color)cs.ConvertFromString( null, CultureInfo.InvariantCulture, colorName );
      }

      return result;
    }

    /// <summary>
    /// Looks up paramName in INI-style text. It finds "[section]", takes the text up to the next
    /// '[', drops whatever follows a ';' placed after the line start, splits each line at the first
    /// '=' and compares the trimmed name exactly. The first match wins, and a missing section or
    /// name gives an empty string. Example: "[Button]\r\nFont = Tahoma ; note" with section Button
    /// and paramName Font returns "Tahoma".
    /// </summary>
    private static string ReadBufferValue( string stringBuffer, string section, string paramName )
    {
      int from = stringBuffer.IndexOf( "[" + section + "]" );

      if( from >= 0 )
      {
        // Moves past both brackets and the section name, so the search for the next '[' starts
        // inside the section body.
        from += 2 + section.Length;

        int to = stringBuffer.IndexOf( "[", from );

        if( to < 0 )
        {
          to = stringBuffer.Length;
        }

        string res = stringBuffer.Substring( from, to - from );

        string[] lignes = res.Split( new char[] { '\n', '\r' } );

        foreach( string s in lignes )
        {
          string n = string.Empty;

          if( s.IndexOf( ";" ) > 0 )
          {
            n = s.Substring( 0, s.IndexOf( ";" ) );
          }
          else
          {
            n = s;
          }

          int separator = n.IndexOf( "=" );

          if( separator > 0 )
          {
            string p = n.Substring( 0, separator ).Trim();
            string v = n.Substring( separator + 1 ).Trim();

            if( paramName == p )
            {
              return v;
            }
          }
        }
      }

      return string.Empty;
    }
  }
}
