using System;
using System.Collections;
using System.Diagnostics;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Design;
using System.Globalization;
using System.Reflection;
using System.Windows.Forms;
using System.ComponentModel.Design.Serialization;
using System.Runtime.CompilerServices;
using System.Security.Permissions;
using System.Text;
using Xceed.SmartUI.UIStyle;
using Xceed.SmartUI.Attributes;
using Xceed.SmartUI.VirtualControls;


namespace Xceed.SmartUI
{
  /// <summary>
  /// Represents any SmartItem and
  /// exposes properties and methods that allow their manipulation.
  /// </summary>
  [System.ComponentModel.DesignerAttribute("Xceed.SmartUI.Design.SmartItemDesigner, Xceed.SmartUI.Design, Version=3.3.6061.0, Culture=neutral, PublicKeyToken=ba83ff368b7563c6")]
  [System.ComponentModel.TypeConverterAttribute("Xceed.SmartUI.Design.SmartItemTypeConverter, Xceed.SmartUI.Design, Version=3.3.6061.0, Culture=neutral, PublicKeyToken=ba83ff368b7563c6")]
  [DesignerCategory("")]
  [DesignTimeVisible(false)]
  [ToolboxItem(false)]
  [DefaultProperty("Text")]
  [DefaultEvent("Click")]
  [Description("Represents any SmartItem and exposes properties and methods that allow their manipulation.")]
  public abstract class SmartItem : System.ComponentModel.Component
  {
    #region Constructors

    /// <summary>
    /// Initializes a new instance of the SmartItem class.
    /// Any new instance must call DoInitialize internally.
    /// </summary>
    protected SmartItem()
    {
      // Constructors assign fields directly, so no size calculation or change events run here.
      // DoInitialize must be called last.
      if( DefaultText != null )
        m_text = DefaultText;

      DoInitialize();
    }

    /// <summary>
    /// Initializes a new instance of the SmartItem class using
    /// <paramref name="text" /> as the Text of the item.
    /// </summary>
    /// <param name="text">
    /// The text associated with this SmartItem.
    /// </param>
    protected SmartItem( string text )
    {
      // The text is stored as given. A null is normalized later by the Text getter.
      m_text = text;
      DoInitialize();
    }

    /// <summary>
    /// Initializes a new instance of the SmartItem class using
    /// <paramref name="text" /> as the Text of the item and
    /// <paramref name="imageIndex" /> as the ImageIndex of the item.
    /// </summary>
    /// <param name="text">
    /// The text associated with this SmartItem. 
    /// </param>
    /// <param name="imageIndex">
    /// The index of the image retrieved from the ImageList. 
    /// </param>
    protected SmartItem( string text, int imageIndex )
    {
      // Assigned directly, so this value skips the -1 lower bound the ImageIndex setter enforces.
      m_imageIndex = imageIndex;
      m_text = text;
      DoInitialize();
    }

    /// <summary>
    /// Initializes a new instance of the SmartItem class using
    /// <paramref name="imageIndex" /> as the ImageIndex of the item.
    /// </summary>
    /// <param name="imageIndex">
    /// The index of the image retrieved from the ImageList. 
    /// </param>
    protected SmartItem( int imageIndex )
    {
      if( DefaultText != null )
        m_text = DefaultText;

      m_imageIndex = imageIndex;
      DoInitialize();
    }
    #endregion

    #region Bounds Property
    [Browsable( false )]
    public Rectangle Bounds
    {
      get
      {
        // The index is accepted if it fits either the public count or the internal list count.
        // Outside both, or without a layout, the item has no bounds.
        if( ( m_containingCollection != null ) && ( m_containingCollection.Layout != null )
          && ( m_index >= 0 ) && ( m_index < Math.Max( m_containingCollection.Count, m_containingCollection.InternalSmartItems.Count ) ) )
        {
          return m_containingCollection.Layout.GetBoundsForSmartItem( m_index );
        }
        return Rectangle.Empty;
      }
    }

    [Browsable( true )]
    [Category( "Property Changed" )]
    [Description( "Raised when the value of the Bounds property is changed." )]
    public event EventHandler BoundsChanged;

    /// <summary>
    /// Raises the BoundsChanged event.
    /// </summary>
    /// <param name="e">
    /// An EventArgs that contains the event data.
    /// </param>
    protected virtual void OnBoundsChanged( EventArgs e )
    {
      if( BoundsChanged != null )
        BoundsChanged( this, e );
    }

    internal void InvokeBoundsChanged()
    {
      // The event is raised first. Repaint and the virtual control update happen only when a
      // virtual control exists, since only it has to follow the new bounds.
      this.OnBoundsChanged( EventArgs.Empty );

      if( m_virtualControl != null )
      {
        this.Invalidate();
        SmartControl ParentControl = this.ParentSmartControl;
        if( ParentControl != null )
          ParentControl.UpdateInvalidatedRegion();

        m_virtualControl.OnSmartItemBoundsChanged( new SmartItemEventArgs( this ) );
      }
    }
    #endregion

    #region Cursor Property

    private static readonly object CursorPropertyKey = new object();

    [Category( "Appearance" )]
    [Browsable( true )]
    [MergableProperty( true )]
    [Description( "The cursor that is displayed when the mouse pointer is over the SmartItem." )]
    [Localizable( false )]
    public Cursor Cursor
    {
      get
      {
        Cursor cursor = (Cursor)GetPropertyValue( CursorPropertyKey, this.DefaultCursor );

        // With no own cursor and no default, the item shows the root control's cursor. Without a
        // root it returns null.
        if( cursor == null )
        {
          SmartControl rootControl = this.RootSmartControl;
          if( rootControl != null )
            return rootControl.Cursor;
        }

        return cursor;
      }
      set
      {
        // Assigning null removes the stored cursor and falls back to the default or inherited one.
        if( value == null )
        {
          this.ResetCursor();
          return;
        }

        // This compares against the effective cursor, including the one inherited from the root
        // control. Assigning the inherited cursor therefore stores nothing and does not mark it
        // for serialization.
        if( value != this.Cursor )
        {
          SetPropertyValue( CursorPropertyKey, value );

          this.OnCursorChanged( EventArgs.Empty );
        }
      }
    }

    public void ResetCursor()
    {
      if( ( this.Properties != null ) && ( this.Properties.Contains( CursorPropertyKey ) ) )
      {
        this.Properties.Remove( CursorPropertyKey );
        this.OnCursorChanged( EventArgs.Empty );
      }
    }

    [Browsable( true )]
    [Category( "Property Changed" )]
    [Description( "Raised when the value of the Cursor property is changed." )]
    public event EventHandler CursorChanged;

    /// <summary>
    /// Raises the CursorChanged event.
    /// </summary>
    /// <param name="e">
    /// An EventArgs that contains the event data.
    /// </param>
    protected virtual void OnCursorChanged( EventArgs e )
    {
      if( CursorChanged != null )
        CursorChanged( this, e );
    }

    protected virtual Cursor DefaultCursor
    {
      get { return null; }
    }

    protected internal bool ShouldSerializeCursor()
    {
      if( this.GetPropertyValue( CursorPropertyKey, null ) != null )
        return true;

      return false;
    }
    #endregion

    #region FitHeightToLayout Property
    bool m_fitHeightToLayout = false;

    /// <summary>
    /// Raises the FitHeightToLayoutChanged event.
    /// </summary>
    /// <param name="e">
    /// An EventArgs that contains the event data.
    /// </param>
    protected virtual void OnFitHeightToLayoutChanged( EventArgs e )
    {
      if( FitHeightToLayoutChanged != null )
        FitHeightToLayoutChanged( this, e );
    }

    /// <summary>
    /// Determines if height of the item should be adjusted to the height of its layout.
    /// </summary>
    [Category( "Appearance" )]
    [Browsable( true )]
    [MergableProperty( true )]
    [Description( "Determines if height of the item should be adjusted to the height of its layout." )]
    [Localizable( false )]
    public bool FitHeightToLayout
    {
      get { return m_fitHeightToLayout; }
      set
      {
        if( m_fitHeightToLayout != value )
        {
          m_fitHeightToLayout = value;

          // The layout is refreshed before the change event, so handlers see the new arrangement.
          if( ContainingCollection != null && ContainingCollection.Layout != null )
            ContainingCollection.Layout.Refresh();

          OnFitHeightToLayoutChanged( EventArgs.Empty );
          PropertyChanged( "FitHeightToLayout" );
        }
      }
    }

    public void ResetFitHeightToLayout()
    {
      FitHeightToLayout = DefaultFitHeightToLayout;
    }

    /// <summary>
    /// Raised when the value of the FitHeightToLayout property is changed.
    /// </summary>
    [Category( "Property Changed" )]
    [Browsable( true )]
    [Description( "Raised when the value of the FitHeightToLayout property is changed." )]
    public event EventHandler FitHeightToLayoutChanged;

    protected virtual bool DefaultFitHeightToLayout
    {
      get { return false; }
    }

    protected internal bool ShouldSerializeFitHeightToLayout()
    {
      return !( FitHeightToLayout == DefaultFitHeightToLayout );
    }
    #endregion

    #region FitWidthToLayout Property
    bool m_fitWidthToLayout = false;

    /// <summary>
    /// Raises the FitWidthToLayoutChanged event.
    /// </summary>
    /// <param name="e">
    /// An EventArgs that contains the event data.
    /// </param>
    protected virtual void OnFitWidthToLayoutChanged( EventArgs e )
    {
      if( FitWidthToLayoutChanged != null )
        FitWidthToLayoutChanged( this, e );
    }

    /// <summary>
    /// Determines if width of the item should be adjusted to the width of its layout.
    /// </summary>
    [Category( "Appearance" )]
    [Browsable( true )]
    [MergableProperty( true )]
    [Description( "Determines if width of the item should be adjusted to the width of its layout." )]
    [Localizable( false )]
    public bool FitWidthToLayout
    {
      get { return m_fitWidthToLayout; }
      set
      {
        if( m_fitWidthToLayout != value )
        {
          m_fitWidthToLayout = value;

          // The layout is refreshed before the change event, so handlers see the new arrangement.
          if( ContainingCollection != null && ContainingCollection.Layout != null )
            ContainingCollection.Layout.Refresh();

          OnFitWidthToLayoutChanged( EventArgs.Empty );
          PropertyChanged( "FitWidthToLayout" );
        }
      }
    }

    public void ResetFitWidthToLayout()
    {
      FitWidthToLayout = DefaultFitWidthToLayout;
    }

    /// <summary>
    /// Raised when the value of the FitWidthToLayout property is changed.
    /// </summary>
    [Category( "Property Changed" )]
    [Browsable( true )]
    [Description( "Raised when the value of the FitWidthToLayout property is changed." )]
    public event EventHandler FitWidthToLayoutChanged;

    protected virtual bool DefaultFitWidthToLayout
    {
      get { return false; }
    }

    protected internal bool ShouldSerializeFitWidthToLayout()
    {
      return !( FitWidthToLayout == DefaultFitWidthToLayout );
    }
    #endregion

    #region ImageIndex-related Properties

    #region DisabledImageIndex Property
    int m_disabledImageIndex = -1;

    /// <summary>
    /// Gets or sets the index of the image retrieved from the ImageList, 
    /// displayed when the SmartItem is disabled.
    /// </summary>
    /// <value>
    /// The index in the ImageList of the image to display when the SmartItem is disabled.
    /// </value>
    [TypeConverter( "Xceed.SmartUI.Design.OtherImageIndexConverter, Xceed.SmartUI.Design, Version=3.3.6061.0, Culture=neutral, PublicKeyToken=ba83ff368b7563c6" )]
    [Category( "Appearance" )]
    [Browsable( true )]
    [MergableProperty( true )]
    [Localizable( true )]
    [DefaultValue( -1 )]
    [Editor( "Xceed.SmartUI.Design.ImageIndexDesigner, Xceed.SmartUI.Design, Version=3.3.6061.0, Culture=neutral, PublicKeyToken=ba83ff368b7563c6", typeof( System.Drawing.Design.UITypeEditor ) )]
    [Description( "Gets or sets the index of the image retrieved from the ImageList, displayed when the SmartItem is disabled." )]
    public int DisabledImageIndex
    {
      get { return m_disabledImageIndex; }
      set
      {
        // -1 means no disabled image. Lower values are rejected.
        if( value < -1 )
          throw new ArgumentOutOfRangeException( "DisabledImageIndex", value, "The disabled image index must be greater than or equal to -1." );

        if( m_disabledImageIndex != value )
        {
          m_disabledImageIndex = value;

          // The disabled image is shown only while disabled, so repaint only then.
          if( !this.IsEnabled )
            this.Invalidate();

          OnDisabledImageIndexChanged( EventArgs.Empty );
        }
      }
    }

    protected virtual void OnDisabledImageIndexChanged( EventArgs e )
    {
      if( DisabledImageIndexChanged != null )
        DisabledImageIndexChanged( this, e );
    }

    [Category( "Property Changed" )]
    [Browsable( true )]
    [Description( "Raised when the value of the DisableImageIndex property is changed." )]
    public event EventHandler DisabledImageIndexChanged;
    #endregion

    #region DownImageIndex Property
    int m_downImageIndex = -1;

    /// <summary>
    /// The index of the image retrieved from the ImageList, 
    /// displayed when the mouse button is pressed over the SmartItem.
    /// </summary>
    /// <value>
    /// The index in the ImageList of the image to display 
    /// when the mouse button is pressed over the SmartItem.
    /// </value>
    [TypeConverter( "Xceed.SmartUI.Design.OtherImageIndexConverter, Xceed.SmartUI.Design, Version=3.3.6061.0, Culture=neutral, PublicKeyToken=ba83ff368b7563c6" )]
    [Category( "Appearance" )]
    [Browsable( true )]
    [MergableProperty( true )]
    [Localizable( true )]
    [DefaultValue( -1 )]
    [Editor( "Xceed.SmartUI.Design.ImageIndexDesigner, Xceed.SmartUI.Design, Version=3.3.6061.0, Culture=neutral, PublicKeyToken=ba83ff368b7563c6", typeof( System.Drawing.Design.UITypeEditor ) )]
    [Description( "The index of the image retrieved from the ImageList, displayed when the mouse button is pressed over the SmartItem." )]
    public int DownImageIndex
    {
      get { return m_downImageIndex; }
      set
      {
        if( value < -1 )
          throw new ArgumentOutOfRangeException( "DownImageIndex", value, "The down image index must be greater than or equal to -1." );

        if( m_downImageIndex != value )
        {
          m_downImageIndex = value;

          // Repaint only when the down image can currently be visible: while pressed, or while
          // disabled.
          if( !this.IsEnabled || this.HasMouseDown )
            this.Invalidate();

          OnDownImageIndexChanged( EventArgs.Empty );
        }
      }
    }

    protected virtual void OnDownImageIndexChanged( EventArgs e )
    {
      if( DownImageIndexChanged != null )
        DownImageIndexChanged( this, e );
    }

    [Category( "Property Changed" )]
    [Browsable( true )]
    [Description( "Raised when the value of the DownImageIndex property is changed." )]
    public event EventHandler DownImageIndexChanged;
    #endregion

    #region OverImageIndex Property
    int m_overImageIndex = -1;

    /// <summary>
    /// The index of the image retrieved from the ImageList, 
    /// displayed the mouse passes over the SmartItem.
    /// </summary>
    /// <value>
    /// The index in the ImageList of the image to display 
    /// the mouse passes over the SmartItem.
    /// </value>
    [TypeConverter( "Xceed.SmartUI.Design.OtherImageIndexConverter, Xceed.SmartUI.Design, Version=3.3.6061.0, Culture=neutral, PublicKeyToken=ba83ff368b7563c6" )]
    [Category( "Appearance" )]
    [Browsable( true )]
    [MergableProperty( true )]
    [Localizable( true )]
    [DefaultValue( -1 )]
    [Editor( "Xceed.SmartUI.Design.ImageIndexDesigner, Xceed.SmartUI.Design, Version=3.3.6061.0, Culture=neutral, PublicKeyToken=ba83ff368b7563c6", typeof( System.Drawing.Design.UITypeEditor ) )]
    [Description( "The index of the image retrieved from the ImageList, displayed the mouse passes over the SmartItem." )]
    public int OverImageIndex
    {
      get { return m_overImageIndex; }
      set
      {
        if( value < -1 )
          throw new ArgumentOutOfRangeException( "OverImageIndex", value, "The over image index must be greater than or equal to -1." );

        if( m_overImageIndex != value )
        {
          m_overImageIndex = value;

          // Repaint only when the over image can currently be visible: while hovered, or while
          // disabled.
          if( !this.IsEnabled || this.HasMouseOver )
            this.Invalidate();

          OnOverImageIndexChanged( EventArgs.Empty );
        }
      }
    }

    protected virtual void OnOverImageIndexChanged( EventArgs e )
    {
      if( OverImageIndexChanged != null )
        OverImageIndexChanged( this, e );
    }

    [Category( "Property Changed" )]
    [Browsable( true )]
    [Description( "Raised when the value of the OverImageIndex property is changed." )]
    public event EventHandler OverImageIndexChanged;
    #endregion

    protected bool HasImage
    {
      get
      {
        // DisabledImageIndex does not count here. Only Image, or an ImageList with a normal, down
        // or over index, makes the item have an image.
        return ( ( this.Image != null ) ||
          ( ( this.ImageList != null ) && ( m_imageIndex != -1 || m_downImageIndex != -1 || m_overImageIndex != -1 ) ) );
      }
    }

    #region ImageIndex Property
    int m_imageIndex = -1;

    /// <summary>
    /// The index of the image retrieved from the ImageList.
    /// </summary>
    /// <value>
    /// The index in the ImageList of the image to display for this SmartItem.
    /// </value>
    [TypeConverter( typeof( ImageIndexConverter ) )]
    [Category( "Appearance" )]
    [Browsable( true )]
    [MergableProperty( true )]
    [Localizable( true )]
    [DefaultValue( -1 )]
    [Editor( "Xceed.SmartUI.Design.ImageIndexDesigner, Xceed.SmartUI.Design, Version=3.3.6061.0, Culture=neutral, PublicKeyToken=ba83ff368b7563c6", typeof( System.Drawing.Design.UITypeEditor ) )]
    [Description( "The index of the image retrieved from the ImageList." )]
    public int ImageIndex
    {
      get { return m_imageIndex; }
      set
      {
        if( value < -1 )
          throw new ArgumentOutOfRangeException( "ImageIndex", value, "The image index must be greater than or equal to -1." );

        if( m_imageIndex != value )
        {
          // Size is recalculated only when the item switches between having and not having an
          // indexed image. Example: -1 to 3 or 3 to -1 recalculates, 2 to 5 does not, since images
          // of one ImageList share its ImageSize.
          bool IsChangedForcesSizeUpdate = ( m_imageIndex < 0 ) || ( value < 0 );
          m_imageIndex = value;

          //recompute size only if there is an image with the item
          if( IsChangedForcesSizeUpdate )
            this.CalculateIdealSize();

          this.Invalidate();
          OnImageIndexChanged( EventArgs.Empty );

          this.PropertyChanged( "ImageIndex" );
        }
      }
    }

    protected virtual void OnImageIndexChanged( EventArgs e )
    {
      if( ImageIndexChanged != null )
        ImageIndexChanged( this, e );
    }

    [Category( "Property Changed" )]
    [Browsable( true )]
    [Description( "Raised when the value of the ImageIndex property is changed." )]
    public event EventHandler ImageIndexChanged;
    #endregion

    #region Image Property
    Image m_image = null;

    /// <summary>
    /// Gets or sets the image associated with the SmartItem.
    /// </summary>
    /// <value>
    /// The image to display for the SmartItem.
    /// </value>
    [Category( "Appearance" )]
    [Browsable( true )]
    [MergableProperty( true )]
    [Localizable( true )]
    [DefaultValue( null )]
    [Description( "The image associated with the SmartItem." )]
    public Image Image
    {
      get { return m_image; }
      set
      {
        if( m_image != value )
        {
          m_image = value;

          // A directly assigned Image can have any size, so every change recalculates the ideal
          // size.
          this.CalculateIdealSize();
          this.Invalidate();
          OnImageChanged( EventArgs.Empty );

          this.PropertyChanged( "Image" );
        }
      }
    }

    protected virtual void OnImageChanged( EventArgs e )
    {
      if( ImageChanged != null )
        ImageChanged( this, e );
    }

    [Category( "Property Changed" )]
    [Browsable( true )]
    [Description( "Raised when the value of the Image property is changed." )]
    public event EventHandler ImageChanged;
    #endregion

    #endregion

    #region Index Property
    int m_index = 0;

    /// <summary>
    /// Gets or sets the zero-based index of the SmartItem within its ContainingCollection.
    /// </summary>
    /// <value>
    /// The zero-based index of the SmartItem within its ContainingCollection.
    /// </value>
    [Browsable( true )]
    [DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden )]
    [MergableProperty( false )]
    [Category( "Appearance" )]
    [Localizable( false )]
    [Description( "The zero-based index of the SmartItem within its ContainingCollection." )]
    public int Index
    {
      get { return m_index; }
      set
      {
        if( m_containingCollection != null )
        {
          if( m_containingCollection.Sorted )
            throw new System.InvalidOperationException( "An attempt was made to set the Index property of a SmartItem which is part of a sorted SmartItemCollection." );

          if( value < 0 )
            throw new ArgumentOutOfRangeException( "Index", value, "Index must be greater or equal to zero." );

          // Values past the end are clamped to the last slot. Example: Count 5 and value 9 gives
          // 4.
          if( value >= m_containingCollection.Count )
            value = m_containingCollection.Count - 1;

          // In design mode the last slot belongs to the click-here item, so the limit drops by one
          // more. Example: Count 5 and value 9 gives 3.
          if( this.DesignMode && ( value > ( m_containingCollection.Count - 2 ) ) ) //since we have a click here item
            value = m_containingCollection.Count - 2;

          // Clamping an empty collection can give -1, which this test ignores. It also skips the
          // move when the item is already at the target index.
          if( ( m_index != value ) && ( value >= 0 ) )
            m_containingCollection.ChangeItemIndex( m_index, value );
        }
      }
    }

    /// <summary>
    /// Raises the IndexChanged event.
    /// </summary>
    /// <param name="e">
    /// EventArgs that contains the event data.
    /// </param>
    protected virtual void OnIndexChanged( EventArgs e )
    {
      if( IndexChanged != null )
        IndexChanged( this, e );
    }

    [Category( "Property Changed" )]
    [Browsable( true )]
    [Description( "Raised when the value of the Index property is changed." )]
    public event EventHandler IndexChanged;

    /// <summary>
    /// Index is never serialized.
    /// </summary>
    bool ShouldSerializeIndex()
    {
      return false;
    }

    #endregion

    #region ItemsImageList Property
    private static readonly object ItemsImageListPropertyKey = new object();

    /// <summary>
    /// Gets or sets the list of images that will be used by the child items of the SmartItem.
    /// </summary>
    /// <value>
    /// The list of images that will be used by the child items.
    /// </value>
    [Category( "Appearance" )]
    [Browsable( true )]
    [MergableProperty( false )]
    [Localizable( true )]
    [DefaultValue( null )]
    [Description( "The list of images that will be used by the child items of the SmartItem." )]
    public ImageList ItemsImageList
    {
      get
      {
        return (ImageList)this.GetPropertyValue( ItemsImageListPropertyKey, null );
      }
      set
      {
        if( value != this.ItemsImageList )
        {
          this.SetPropertyValue( ItemsImageListPropertyKey, value );
          this.OnItemsImageListChanged( EventArgs.Empty );

          // Children take their ImageList from this property, so they are refreshed after it
          // changes.
          this.Items.Refresh( true );
        }
      }
    }

    /// <summary>
    /// Raises the ItemsImageListChanged event.
    /// </summary>
    /// <param name="e">
    /// An EventArgs that contains the event data.
    /// </param>
    void OnItemsImageListChanged( EventArgs e )
    {
      if( ItemsImageListChanged != null )
        ItemsImageListChanged( this, e );
    }

    [Category( "Property Changed" )]
    [Browsable( true )]
    [Description( "Raised when the value of the ItemsImageList property is changed." )]
    public event EventHandler ItemsImageListChanged;
    #endregion
    //----------------------------------------------------------------------------
    #region Key Property
    string m_key = string.Empty;

    /// <summary>
    /// A unique string which identifies the SmartItem in its ContainingCollection.
    /// </summary>
    [Browsable( true )]
    [DefaultValue( "" )]
    [Localizable( false )]
    [MergableProperty( false )]
    [Category( "Data" )]
    [Description( "A unique string which identifies the SmartItem in its ContainingCollection." )]
    public string Key
    {
      get { return m_key; }
      set
      {
        // An empty key means the item has no key. Null is rejected.
        if( value == null )
          throw new ArgumentNullException( "Key" );

        if( m_key != value )
        {
          if( m_containingCollection != null )
          {
            // The new key is checked for a duplicate before the old key is unregistered, so a
            // rejected key leaves the old registration intact.
            if( m_key.Length > 0 )
            {
              if( m_containingCollection.Contains( value ) )
                throw new ArgumentException( "A SmartItem with Key '" + value + "' already exists in the collection.", "Key" );

              m_containingCollection.RemoveKey( m_key );
            }

            // A new non-empty key is registered in the collection. Outside a collection the key is
            // only stored.
            if( value.Length > 0 )
              m_containingCollection.AddKey( value, this );
          }

          m_key = value;
          OnKeyChanged( EventArgs.Empty );
        }
      }
    }

    [Category( "Property Changed" )]
    [Browsable( true )]
    [Description( "Raised when the value of the Key property is changed." )]
    public event EventHandler KeyChanged;

    protected virtual void OnKeyChanged( EventArgs e )
    {
      if( KeyChanged != null )
        KeyChanged( this, e );
    }
    #endregion

    #region ToolTipText Property
    string m_toolTipText = string.Empty;

    [Category( "Property Changed" )]
    [Browsable( true )]
    [Description( "Raised when the value of the ToolTipText property is changed." )]
    public event EventHandler ToolTipTextChanged;

    /// <summary>
    /// Raises the ToolTipTextChanged event.
    /// </summary>
    /// <param name="e">
    /// An EventArgs that contains the event data.
    /// </param>
    protected virtual void OnToolTipTextChanged( EventArgs e )
    {
      if( ToolTipTextChanged != null )
        ToolTipTextChanged( this, e );
    }

    /// <summary>
    /// The ToolTip text associated with the SmartItem.
    /// </summary>
    [Localizable( true )]
    [Category( "Appearance" )]
    [Browsable( true )]
    [MergableProperty( true )]
    [DefaultValue( "" )]
    [Description( "The ToolTip text associated with the SmartItem." )]
    public string ToolTipText
    {
      get { return m_toolTipText; }
      set
      {
        if( m_toolTipText != value )
        {
          m_toolTipText = value;
          OnToolTipTextChanged( EventArgs.Empty );

          this.PropertyChanged( "ToolTipText" );
        }
      }
    }
    #endregion

    #region Visible Property
    bool m_visible = true;

    protected virtual void OnVisibleChanged( EventArgs e )
    {
      if( VisibleChanged != null )
        VisibleChanged( this, e );
    }

    [Category( "Property Changed" )]
    [Browsable( true )]
    [Description( "Raised when the value of the Visible property is changed." )]
    public event EventHandler VisibleChanged;

    /// <summary>
    /// Shows the SmartItem by setting the Visible property to true.
    /// </summary>
    public void Show()
    {
      this.Visible = true;
    }

    /// <summary>
    /// Hides the SmartItem by setting the Visible property to false.
    /// </summary>
    public void Hide()
    {
      this.Visible = false;
    }

    private void SetVisibleCore( bool value )
    {
      // The field is set before the virtual control check and the layout call, so both see the new
      // value.
      m_visible = value;
      this.CheckVirtualControlNeed();
      if( m_containingCollection != null && m_containingCollection.Layout != null )
      {
        if( m_visible )
          m_containingCollection.Layout.ShowSmartItem( this );
        else
          m_containingCollection.Layout.HideSmartItem( this );
      }
      OnVisibleChanged( EventArgs.Empty );

      this.PropertyChanged( "Visible" );
      // In design mode the item repaints itself in addition to the parent invalidation done by
      // PropertyChanged.
      if( this.DesignMode )
        this.Invalidate();
    }

    /// <summary>
    /// Indicates if the SmartItem is visible.
    /// </summary>
    [Browsable( true )]
    [Category( "Behavior" )]
    [Description( "Indicates if the SmartItem is visible" )]
    [Localizable( false )]
    [MergableProperty( true )]
    [DefaultValue( true )]
    public bool Visible
    {
      get { return m_visible; }
      set
      {
        // Assignments are ignored in design mode, so designer items keep their Visible value.
        if( ( m_visible != value ) && ( !this.DesignMode ) )
        {
          this.SetVisibleCore( value );
        }
      }
    }
    #endregion

    #region ForeColor Property
    private Color m_foreColor = Color.Empty;
    private Color m_overForeColor = Color.Empty;

    /// <summary>
    /// Raises the ForeColorChanged event.
    /// </summary>
    /// <param name="e">
    /// An EventArgs that contains the event data.
    /// </param>
    protected virtual void OnForeColorChanged( EventArgs e )
    {
      if( ForeColorChanged != null )
        ForeColorChanged( this, e );
    }

    [Category( "Property Changed" )]
    [Browsable( true )]
    [Description( "Raised when the value of the ForeColor property is changed." )]
    public event EventHandler ForeColorChanged;

    /// <summary>
    /// The foreground color of the SmartItem.
    /// </summary>
    [TypeConverter( "Xceed.SmartUI.Design.ForeColorConverter, Xceed.SmartUI.Design, Version=3.3.6061.0, Culture=neutral, PublicKeyToken=ba83ff368b7563c6" )]
    [Category( "Appearance" )]
    [Browsable( true )]
    [MergableProperty( true )]
    [Localizable( false )]
    [Description( "The foreground color of the SmartItem." )]
    public Color ForeColor
    {
      get
      {
        // An empty colour means inherit. The parent control's ForeColor is used, or Empty when
        // there is no parent.
        if( m_foreColor.IsEmpty )
        {
          return DefaultForeColor;
        }
        else
        {
          return m_foreColor;
        }
      }
      set
      {
        // Color equality also compares how the colour was named. A named colour and an ARGB colour
        // with the same value count as different, so assigning one after the other is a change.
        if( !( value == m_foreColor ) )
        {
          m_foreColor = value;
          this.Invalidate();
          OnForeColorChanged( EventArgs.Empty );
        }
      }
    }

    public void ResetForeColor()
    {
      // Assigning Color.Empty returns the item to the inherited colour.
      this.ForeColor = Color.Empty;
    }

    internal bool IsForeColorDefined()
    {
      return ( m_foreColor != Color.Empty );
    }

    protected virtual Color DefaultForeColor
    {
      get
      {
        SmartControl parentControl = this.ParentSmartControl;

        if( parentControl == null )
          return Color.Empty;

        return parentControl.ForeColor;
      }
    }

    protected internal bool ShouldSerializeForeColor()
    {
      return ( m_foreColor != Color.Empty );
    }
    #endregion

    #region OverForeColor Property
    /// <summary>
    /// Raises the OverForeColorChanged event.
    /// </summary>
    /// <param name="e">
    /// An EventArgs that contains the event data.
    /// </param>
    protected virtual void OnOverForeColorChanged( EventArgs e )
    {
      if( OverForeColorChanged != null )
        OverForeColorChanged( this, e );
    }

    [Category( "Property Changed" )]
    [Browsable( true )]
    [Description( "Raised when the value of the OverForeColor property is changed." )]
    public event EventHandler OverForeColorChanged;

    [Description( "The foreground color of the SmartItem when the mouse passes over it." )]
    [DefaultValue( typeof( Color ), "" )]
    [Category( "Appearance" )]
    [Browsable( true )]
    [ MergableProperty( true )]
    [Localizable( false )]
    [TypeConverter( "Xceed.SmartUI.Design.OtherColorConverter, Xceed.SmartUI.Design, Version=3.3.6061.0, Culture=neutral, PublicKeyToken=ba83ff368b7563c6" )]
    public Color OverForeColor
    {
      // Empty here means no hover colour is defined, and this getter provides no fallback.
      get { return m_overForeColor; }
      set
      {
        if( !( value == m_overForeColor ) )
        {
          m_overForeColor = value;
          if( this.HasMouseOver )
            this.Invalidate();

          OnOverForeColorChanged( EventArgs.Empty );
        }
      }
    }

    internal bool IsOverForeColorDefined
    {
      get { return ( m_overForeColor != Color.Empty ); }
    }
    #endregion

    #region Enabled Property
    bool m_enabled = true;

    protected virtual void OnEnabledChanged( EventArgs e )
    {
      if( EnabledChanged != null )
        EnabledChanged( this, e );
    }

    [Category( "Property Changed" )]
    [Browsable( true )]
    [Description( "Raised when the value of the Enabled property is changed." )]
    public event EventHandler EnabledChanged;

    /// <summary>
    /// Indicates whether the SmartItem can respond to user interaction.
    /// </summary>
    [Category( "Behavior" )]
    [Browsable( true )]
    [Description( "Indicates whether the SmartItem can respond to user interaction." )]
    [Localizable( false )]
    [MergableProperty( true )]
    [DefaultValue( true )]
    public bool Enabled
    {
      get { return m_enabled; }
      set
      {
        if( m_enabled != value )
        {
          m_enabled = value;

          // The virtual control is re-checked before repainting, since its need can depend on the
          // enabled state.
          this.CheckVirtualControlNeed();

          this.Invalidate();
          // Children are refreshed because their IsEnabled depends on this item's flag.
          this.Items.Refresh();
          OnEnabledChanged( EventArgs.Empty );

          this.PropertyChanged( "Enabled" );
        }
      }
    }
    #endregion

    #region UseMnemonic Property
    bool m_useMnemonic = true;

    /// <summary>
    /// Raises the UseMnemonicChanged event.
    /// </summary>
    /// <param name="e">
    /// An EventArgs that contains the event data.
    /// </param>
    protected virtual void OnUseMnemonicChanged( EventArgs e )
    {
      if( UseMnemonicChanged != null )
        UseMnemonicChanged( this, e );
    }

    [Category( "Property Changed" )]
    [Browsable( true )]
    [Description( "Raised when the value of the UseMnemonic property is changed." )]
    public event EventHandler UseMnemonicChanged;

    /// <summary>
    /// Processes the mnemonic you have supplied to this SmartItem.
    /// </summary>
    protected virtual void ProcessMnemonic()
    {
      // Items that cannot be selected still receive the mnemonic click through the parent control.
      if( this.CanBeSelected )
        this.Select();

      SmartControl parentControl = this.ParentSmartControl;
      if( parentControl != null )
        parentControl.InvokeItemClick( this, ClickSource.Mnemonic );
    }

    /// <summary>
    /// Indicates if the SmartItem interprets an ampersand
    /// character (&) in its Text property to be an access key prefix character.
    /// </summary>
    [Category( "Behavior" )]
    [Browsable( true )]
    [Description( "Indicates if the SmartItem interprets an ampersand character (&) in its Text property to be an access key prefix character." )]
    [Localizable( false )]
    [MergableProperty( true )]
    [DefaultValue( true )]
    public bool UseMnemonic
    {
      get { return m_useMnemonic; }
      set
      {
        if( m_useMnemonic != value )
        {
          m_useMnemonic = value;
          this.CalculateIdealSize();
          this.Invalidate();
          OnUseMnemonicChanged( EventArgs.Empty );
        }
      }
    }
    #endregion

    #region Font Property
    private Font m_font = null;
    private Font m_overFont = null;

    /// <summary>
    /// Raises the FontChanged event.
    /// </summary>
    /// <param name="e">
    /// An EventArgs that contains the event data.
    /// </param>
    protected virtual void OnFontChanged( EventArgs e )
    {
      if( FontChanged != null )
        FontChanged( this, e );
    }

    /// <summary>
    /// Raises the OverFontChanged event.
    /// </summary>
    /// <param name="e">
    /// An EventArgs that contains the event data.
    /// </param>
    protected virtual void OnOverFontChanged( EventArgs e )
    {
      if( OverFontChanged != null )
        OverFontChanged( this, e );
    }

    [Category( "Property Changed" )]
    [Browsable( true )]
    [Description( "Raised when the value of the Font property is changed." )]
    public event EventHandler FontChanged;

    [Category( "Property Changed" )]
    [Browsable( true )]
    [Description( "Raised when the value of the OverFont property is changed." )]
    public event EventHandler OverFontChanged;

    bool ShouldSerializeFont()
    {
      return ( m_font != null );
    }

    public void ResetFont()
    {
      this.Font = null;
    }

    /// <summary>
    /// The font of the SmartItem.
    /// </summary>
    [Category( "Appearance" )]
    [Browsable( true )]
    [MergableProperty( true )]
    [Localizable( true )]
    [Description( "The font of the SmartItem." )]
    public Font Font
    {
      get
      {
        // The font is never null. The chain runs own font, then parent control font, then
        // Control.DefaultFont.
        if( m_font != null )
          return m_font;

        SmartControl parentControl = this.ParentSmartControl;
        if( parentControl != null )
          return parentControl.Font;

        else
          return Control.DefaultFont;
      }
      set
      {
        // Assigning null resets the item to the inherited font.
        if( ( m_font != value ) )
        {
          m_font = value;

          this.CalculateIdealSize();
          this.Invalidate();
          this.OnFontChanged( EventArgs.Empty );
        }
      }
    }

    bool ShouldSerializeOverFont()
    {
      return ( m_overFont != null );
    }

    public void ResetOverFont()
    {
      this.OverFont = null;
    }

    /// <summary>
    /// The font of the SmartItem when the mouse passes over it.
    /// </summary>
    [Category( "Appearance" )]
    [Browsable( true )]
    [MergableProperty( true )]
    [Localizable( true )]
    [Description( "The font of the SmartItem when the mouse passes over it." )]
    public Font OverFont
    {
      get
      {
        if( m_overFont != null )
          return m_overFont;

        // Without its own OverFont the item hovers with its normal font.
        return this.Font;
      }
      set
      {
        if( m_overFont != value )
        {
          m_overFont = value;
          // Only a hovered item is measured with OverFont, so size and repaint are needed only
          // then.
          if( this.HasMouseOver )
          {
            this.CalculateIdealSize();
            this.Invalidate();
          }


          this.OnOverFontChanged( EventArgs.Empty );
        }
      }
    }

    internal void OnParentFontChanged()
    {
      // Items with their own font are unaffected by the parent's font.
      if( m_font == null )
      {
        this.Invalidate();
        OnFontChanged( EventArgs.Empty );
      }
    }

    #endregion

    #region Selected Property

    [DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden )]
    [Browsable( false )]
    [DefaultValue( false )]
    public bool Selected
    {
      get
      {
        SmartControl rootControl = this.RootSmartControl;

        return rootControl != null && rootControl.SelectedItem == this;
      }
      set
      {
        SmartControl rootControl = this.RootSmartControl;
        if( rootControl != null )
        {
          // Selection is held by the root control, so at most one item per root is selected.
          // Without a root, setting has no effect.
          if( value )
          {
            rootControl.SelectedItem = this;
            this.CheckVirtualControlNeed();
          }
          else
          {
            //the parent tree will raise the SelectedChanged event.
            if( rootControl.SelectedItem == this )
              rootControl.SelectedItem = null;
          }
        }
      }
    }

    /// <summary>
    /// Raises the SelectedChanged event.
    /// </summary>
    /// <param name="e">
    /// An EventArgs that contains the event data.
    /// </param>
    protected virtual void OnSelectedChanged( EventArgs e )
    {
      if( SelectedChanged != null )
        SelectedChanged( this, e );
    }

    [Category( "Property Changed" )]
    [Browsable( true )]
    [Description( "Raised when the value of the Selected property is changed." )]
    public event EventHandler SelectedChanged;

    internal void InvokeSelectedChanged()
    {
      this.OnSelectedChanged( EventArgs.Empty );

      // The designer notification uses the name SelectedSmartItem, not Selected.
      this.PropertyChanged( "SelectedSmartItem" );
    }
    #endregion

    internal void ShowItems()
    {
      // Items without a drop-down form ignore this call.
      if( this.DropDownFormType != null )
        this.OpenDropDown();
    }

    #region Tag Property
    object m_tag = null;

    /// <summary>
    /// Raises the TagChanged event.
    /// </summary>
    /// <param name="e">
    /// An EventArgs that contains the event data.
    /// </param>
    protected virtual void OnTagChanged( EventArgs e )
    {
      if( TagChanged != null )
        TagChanged( this, e );
    }

    [Category( "Property Changed" )]
    [Browsable( true )]
    [Description( "Raised when the value of the Tag property is changed." )]
    public event EventHandler TagChanged;

    /// <summary>
    /// Gets or sets data about the SmartItem.
    /// </summary>
    [Browsable( false )]
    public object Tag
    {
      get { return m_tag; }
      set
      {
        if( m_tag != value )
        {
          m_tag = value;
          OnTagChanged( EventArgs.Empty );

          this.PropertyChanged( "Tag" );
        }
      }
    }
    #endregion

    #region Text Property
    string m_text = string.Empty;

    /// <summary>
    /// Raises the TextChanged event.
    /// </summary>
    /// <param name="e">
    /// An EventArgs that contains the event data.
    /// </param>
    protected virtual void OnTextChanged( EventArgs e )
    {
      if( TextChanged != null )
        TextChanged( this, e );
    }

    [Category( "Property Changed" )]
    [Browsable( true )]
    [Description( "Raised when the value of the Text property is changed." )]
    public event EventHandler TextChanged;

    /// <summary>
    /// Gets or sets the text associated with this SmartItem.
    /// </summary>
    [Browsable( true )]
    [MergableProperty( false )]
    [Category( "Appearance" )]
    [Localizable( true )]
    [Description( "Gets or sets the text associated with this SmartItem." )]
    public string Text
    {
      get
      {
        if( m_text == null )
          m_text = string.Empty;

        return m_text;
      }
      set
      {
        // Null is stored as empty, and the getter also turns a null from the string constructor
        // into empty.
        if( m_text != value )
        {
          m_text = value;
          if( m_text == null )
            m_text = string.Empty;

          this.CalculateIdealSize();
          this.Invalidate();
          OnTextChanged( EventArgs.Empty );
          this.PropertyChanged( "Text" );

          // In a sorted collection a text change re-sorts, which can change this item's Index.
          if( m_containingCollection != null && m_containingCollection.Sorted )
            m_containingCollection.Sort();
        }
      }
    }

    public void ResetText()
    {
      // Reset restores DefaultText when a subclass supplies one, otherwise empty.
      if( this.DefaultText == null )
        this.Text = string.Empty;
      else
        this.Text = this.DefaultText;
    }

    protected virtual string DefaultText
    {
      get { return null; }
    }

    /// <summary>
    /// With no DefaultText, only non-empty text is serialized. Otherwise only text that differs
    /// from DefaultText.
    /// </summary>
    bool ShouldSerializeText()
    {
      if( this.DefaultText == null )
        return ( ( m_text != null ) && ( m_text.Length > 0 ) );
      else
        return m_text != this.DefaultText;
    }
    #endregion

    #region AccessibleDefaultActionDescription Property
    private static readonly object AccessibleDefaultActionDescriptionPropertyKey = new object();

    [Category( "Accessibility" )]
    [Description( "The default action description of the element for use by accessibility client applications." )]
    [Localizable( true )]
    public string AccessibleDefaultActionDescription
    {
      get
      {
        object value = this.GetPropertyValue( AccessibleDefaultActionDescriptionPropertyKey, null );

        if( value != null )
          return (string)value;

        return this.DefaultAccessibleDefaultActionDescription;
      }
      set
      {
        // Null removes the stored value and falls back to
        // DefaultAccessibleDefaultActionDescription. No change event is raised for this property.
        if( value == null )
        {
          this.ResetAccessibleDefaultActionDescription();
          return;
        }

        if( value.Equals( this.GetPropertyValue( AccessibleDefaultActionDescriptionPropertyKey, null ) ) )
          return;

        this.SetPropertyValue( AccessibleDefaultActionDescriptionPropertyKey, value );

        return;
      }
    }

    protected virtual string DefaultAccessibleDefaultActionDescription
    {
      get { return "Click"; }
    }

    public void ResetAccessibleDefaultActionDescription()
    {
      if( ( this.Properties != null ) && ( this.Properties.Contains( AccessibleDefaultActionDescriptionPropertyKey ) ) )
        this.Properties.Remove( AccessibleDefaultActionDescriptionPropertyKey );
    }

    internal bool ShouldSerializeAccessibleDefaultActionDescription()
    {
      // Only an explicitly stored description is serialized, never the default.
      return !( this.GetPropertyValue( AccessibleDefaultActionDescriptionPropertyKey, null ) == null );
    }
    #endregion

    #region AccessibleDescription Property
    private static readonly object AccessibleDescriptionPropertyKey = new object();

    [Category( "Accessibility" )]
    [Description( "The description of the element used by accessibility client applications." )]
    [Localizable( true )]
    public string AccessibleDescription
    {
      get
      {
        object value = this.GetPropertyValue( AccessibleDescriptionPropertyKey, null );
        if( value != null )
          return (string)value;
        return this.DefaultAccessibleDescription;
      }
      set
      {
        // Null restores DefaultAccessibleDescription, which is empty in this class.
        if( value == null )
        {
          this.ResetAccessibleDescription();
          return;
        }

        if( value.Equals( this.GetPropertyValue( AccessibleDescriptionPropertyKey, null ) ) )
          return;

        this.SetPropertyValue( AccessibleDescriptionPropertyKey, value );

        return;
      }
    }

    protected virtual string DefaultAccessibleDescription
    {
      get { return String.Empty; }
    }

    public void ResetAccessibleDescription()
    {
      if( ( this.Properties != null ) && ( this.Properties.Contains( AccessibleDescriptionPropertyKey ) ) )
        this.Properties.Remove( AccessibleDescriptionPropertyKey );
    }

    internal bool ShouldSerializeAccessibleDescription()
    {
      return !( this.GetPropertyValue( AccessibleDescriptionPropertyKey, null ) == null );
    }
    #endregion

    #region AccessibleName Property
    private static readonly object AccessibleNamePropertyKey = new object();

    [Description( "The name of the element used by accessibility client applications." )]
    [Category( "Accessibility" )]
    [Localizable( true )]
    public string AccessibleName
    {
      get
      {
        object value = this.GetPropertyValue( AccessibleNamePropertyKey, null );

        if( value != null )
          return (string)value;

        return this.DefaultAccessibleName;
      }
      set
      {
        // Null restores DefaultAccessibleName, which follows Text until a name is stored.
        if( value == null )
        {
          this.ResetAccessibleName();
          return;
        }

        if( value.Equals( this.GetPropertyValue( AccessibleNamePropertyKey, null ) ) )
          return;

        this.SetPropertyValue( AccessibleNamePropertyKey, value );

        return;
      }
    }

    protected virtual string DefaultAccessibleName
    {
      get { return this.Text; }
    }

    public void ResetAccessibleName()
    {
      if( ( this.Properties != null ) && ( this.Properties.Contains( AccessibleNamePropertyKey ) ) )
        this.Properties.Remove( AccessibleNamePropertyKey );
    }

    internal bool ShouldSerializeAccessibleName()
    {
      return !( this.GetPropertyValue( AccessibleNamePropertyKey, null ) == null );
    }
    #endregion

    #region QueryAccessibilityHelp Event

    private static readonly object QueryAccessibilityHelpEventKey = new object();

    [Category( "Behavior" )]
    [Description( "Raised when an Accessibility client invokes help for that element" )]
    public event QueryAccessibilityHelpEventHandler QueryAccessibilityHelp
    {
      add
      {
        Events.AddHandler( QueryAccessibilityHelpEventKey, value );
      }
      remove
      {
        Events.RemoveHandler( QueryAccessibilityHelpEventKey, value );
      }
    }

    /// <summary>
    /// Raises the QueryAccessibilityHelpEvent.
    /// </summary>
    protected internal virtual void OnQueryAccessibilityHelp( QueryAccessibilityHelpEventArgs e )
    {
      this.RaiseEvent( QueryAccessibilityHelpEventKey, e );
    }
    #endregion

    #region AccessibilityObject Property
    private static readonly object AccessibilityObjectPropertyKey = new object();

    [EditorBrowsable( EditorBrowsableState.Advanced )]
    protected virtual SmartItemAccessibleObject CreateAccessibilityInstance()
    {
      return new SmartItemAccessibleObject( this );
    }

    [Browsable( false )]
    [EditorBrowsable( EditorBrowsableState.Advanced )]
    public SmartItemAccessibleObject AccessibilityObject
    {
      get
      {
        // Created on first access and kept in the property table, so the same object is returned
        // afterwards.
        SmartItemAccessibleObject accessibilityObject = this.GetPropertyValue( AccessibilityObjectPropertyKey, null ) as SmartItemAccessibleObject;

        if( accessibilityObject == null )
        {
          accessibilityObject = this.CreateAccessibilityInstance();
          this.SetPropertyValue( AccessibilityObjectPropertyKey, accessibilityObject );
        }

        return accessibilityObject;
      }
    }
    #endregion

    #region VirtualControl Property

    protected internal VirtualControl VirtualControl
    {
      get { return m_virtualControl; }
    }

    protected void SetVirtualControlBounds( Rectangle bounds )
    {
      if( m_virtualControl != null )
        m_virtualControl.SetBounds( bounds );
    }
    #endregion

    #region HasDropDown Property

    /// <summary>
    /// Indicates whether there is a DropDown form associated with this SmartItem.
    /// </summary>
    /// <value>
    /// A Boolean value that indicates whether there is an associated DropDown form.
    /// </value>
    [Browsable( false )]
    public bool HasDropDown
    {
      // True only for item types with a DropDownAttribute, as read by DoInitialize.
      get { return ( this.DropDownFormType != null ); }
    }
    #endregion

    #region IdealSize Property

    /// <summary>
    /// Gets the optimal dimensions in which to size the SmartItem.
    /// </summary>
    /// <value>
    /// The optimal size for the SmartItem.
    /// </value>
    [Browsable( false )]
    public Size IdealSize
    {
      get
      {
        // Matches the minimum CalcNewSize applies to click-here and design-selected items, even if
        // the stored size was measured before the flag was set.
        if( m_clickHereItem || m_isDesignTimeSelected )
          return new Size( Math.Max( m_idealSize.Width, 15 ), Math.Max( m_idealSize.Height, 10 ) );

        return m_idealSize;
      }
    }
    #endregion

    #region HasMouseOver Property

    /// <summary>
    /// Indicates whether the mouse is over this SmartItem.
    /// </summary>
    /// <value>
    /// True if the mouse is over the SmartItem, otherwise false.
    /// </value>
    [Browsable( false )]
    public bool HasMouseOver
    {
      get
      {
        SmartControl rootControl = this.RootSmartControl;

        // In the designer only types marked ActiveInDesigner report hover. Disabled items never
        // do.
        return this.IsEnabled && rootControl != null && m_containingCollection != null &&
          rootControl.GetMouseOverSmartItem() == this &&
          ( !rootControl.DesignModeInternal || this.ActiveInDesigner );
      }
    }
    #endregion

    #region ParentSmartControl Property

    /// <summary>
    /// Gets the SmartControl in which the SmartItem appears.
    /// </summary>
    [Browsable( false )]
    public SmartControl ParentSmartControl
    {
      get
      {
        return ( m_containingCollection == null ) ? null : m_containingCollection.SmartControl;
      }
    }
    #endregion

    #region RootSmartControl Property

    /// <summary>
    /// Returns the root SmartControl component from which this SmartItem's container subTrees.
    /// </summary>
    [Browsable( false )]
    public SmartControl RootSmartControl
    {
      get
      {
        SmartItem currentItem = this.ParentItem;
        SmartItem lastItem = this;
        // Walks ParentItem links to the top-level item and returns that item's control. This can
        // differ from ParentSmartControl for items shown in a nested control.
        while( currentItem != null )
        {
          lastItem = currentItem;
          currentItem = currentItem.ParentItem;
        }

        return lastItem.ParentSmartControl;
      }
    }
    #endregion

    #region Items Property

    /// <summary>
    /// Gets the collection of child SmartItems.
    /// </summary>
    /// <value>
    /// A SmartItemCollection containing the child SmartItems of this node. 
    /// </value>
    [Browsable( false )]
    [Category( "Data" )]
    [DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
    [Description( "Gets the collection of child SmartItems." )]
    public SmartItemCollection Items
    {
      get { return m_smartItems; }
    }
    #endregion

    #region VisibleItems Property

    /// <summary>
    /// Gets a list of the visible child SmartItems.
    /// </summary>
    /// <value>
    /// A SmartItemList containing the child SmartItems of this node that 
    /// will be visible.
    /// </value>
    [Browsable( false )]
    [DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden )]
    [Description( "Gets a list of the visible child SmartItems." )]
    public SmartItemList VisibleItems
    {
      get
      {
        if( m_smartItems != null )
        {
          // Each call returns a new filtered view over the child collection.
          return new SmartItemList( m_smartItems, SmartItemList.EnumeratorType.VisibleSmartItems );
        }
        return new SmartItemList();
      }
    }
    #endregion

    #region InternalItems Property

    /// <summary>
    /// Gets a collection of the child SmartItems.
    /// </summary>
    /// <value>
    /// A ArrayList containing the child objects of this node. The ArrayList is used
    /// as the internal storage for the child items.
    /// </value>
    [Browsable( false )]
    public ArrayList InternalItems
    {
      get
      {
        if( m_smartItems != null )
          return m_smartItems.InternalSmartItems;

        // With no child collection the result is a new empty list. Adding to it does not add
        // children.
        return new ArrayList();
      }
    }

    #endregion

    #region DisplayRectangle Property
    [Browsable( false )]
    public Rectangle DisplayRectangle
    {
      get
      {
        if( this.IsVisible )
        {
          Rectangle rect = this.Bounds;
          rect.Offset( m_containingCollection.AbsoluteOffset );
          return rect;
        }

        return Rectangle.Empty;
      }
    }
    #endregion

    #region ParentItem Property
    [Browsable( false )]
    public SmartItem ParentItem
    {
      get
      {
        if( m_containingCollection == null )
          return null;

        return this.m_containingCollection.ParentItem;
      }
    }
    #endregion

    #region ImageList Property

    /// <summary>
    /// Gets or sets the ImageList to use when displaying the SmartItem.
    /// </summary>
    /// <value>
    /// The ImageList to use when displaying the SmartItem. The default is a null reference.
    /// </value>
    /// <remarks>
    /// When the parent SmartItem has an ItemsImageList, that list is used; otherwise the
    /// ItemsImageList of the parent SmartControl is used.
    /// </remarks>
    [Browsable( false )]
    public virtual ImageList ImageList
    {
      get
      {
        SmartItem parentItem = this.ParentItem;
        // A parent item's ItemsImageList takes precedence over the control's.
        if( parentItem != null && parentItem.ItemsImageList != null )
          return parentItem.ItemsImageList;

        SmartControl parentSmartControl = this.ParentSmartControl;
        if( parentSmartControl != null )
          return parentSmartControl.ItemsImageList;

        return null;
      }
    }
    #endregion

    #region ImageSize Property
    [Browsable( false )]
    public Size ImageSize
    {
      get
      {
        // An assigned Image sets the size. Otherwise the ImageList's ImageSize is returned even
        // when no index is set.
        if( m_image != null )
          return m_image.Size;

        ImageList imgList = this.ImageList;
        if( imgList != null )
          return imgList.ImageSize;

        return Size.Empty;
      }
    }
    #endregion

    #region ContainingCollection Property
    [Browsable( false )]
    public SmartItemCollection ContainingCollection
    {
      get
      {
        return m_containingCollection;
      }
    }
    #endregion

    #region IsEnabled Property

    /// <summary>
    /// Indicates whether this SmartItem is enabled.
    /// </summary>
    /// <value>
    /// True if the SmartItem is enabled, otherwise false.
    /// </value>
    [Browsable( false )]
    public bool IsEnabled
    {
      get
      {
        SmartControl rootControl = this.RootSmartControl;
        // A disabled root control disables every item. Otherwise an item is enabled only if it and
        // all its ancestors are enabled.
        if( rootControl != null && !rootControl.Enabled )
          return false;

        SmartItem parentItem = this.ParentItem;
        if( parentItem != null )
          return ( m_enabled && parentItem.IsEnabled );

        return m_enabled;
      }
    }
    #endregion

    #region IsSelected Property
    [Browsable( false )]
    public bool IsSelected
    {
      get
      {
        // True when this item or any descendant is selected. The check recurses through the whole
        // subtree.
        if( this.Selected )
          return true;

        foreach( SmartItem child in this.Items )
          if( child.IsSelected )
            return true;

        return false;
      }
    }
    #endregion

    #region IsVisible Property

    /// <summary>
    /// Indicates whether the SmartItem will be displayed.
    /// </summary>
    /// <value>
    /// True if the SmartItem is visible, otherwise false.
    /// </value>
    [Browsable( false )]
    public virtual bool IsVisible
    {
      get
      {
        if( this.SmartDesignMode )
        {
          IExpandable Expandable = ( this.ParentItem as IExpandable );
          return ( Expandable == null ) || Expandable.Expanded;
        }

        if( m_containingCollection == null )
          return false;

        SmartItem mParent = ParentItem;

        if( !m_visible )
          return false;

        if( mParent == null )
          return true;

        bool isVisible = true;
        // Children of a drop-down parent are visible only while that drop-down is open.
        if( mParent.HasDropDown )
          isVisible = mParent.IsDropDownOpen;

        // Items in a first-level collection do not depend on their parent's own visibility, only
        // on the drop-down state.
        if( m_containingCollection.IsFirstLevelCollection )
          return isVisible;

        // Deeper items are visible only if every ancestor is visible and any expandable parent is
        // expanded.
        if( !mParent.IsVisible )
          return false;

        IExpandable parentExpandable = mParent as IExpandable;
        if( parentExpandable != null )
          return parentExpandable.Expanded;

        return true;
      }
    }
    #endregion

    #region CanBeSelected Property

    /// <summary>
    /// Indicates whether the item can be selected or not.
    /// </summary>
    /// <value>
    /// A boolean value which is true when the item can be selected, otherwise false.
    /// </value>
    [Browsable( false )]
    public virtual bool CanBeSelected
    {
      // In design mode every item can be selected, hidden and disabled ones included.
      get { return ( this.IsVisible && this.IsEnabled ) || this.SmartDesignMode; }
    }
    #endregion

    #region Focused Property

    /// <summary>
    /// Gets a value indicating whether the SmartItem has focus.
    /// </summary>
    /// <value>
    /// A boolean value which is true when the SmartItem has focus, otherwise false.
    /// </value>
    [Browsable( false )]
    public bool Focused
    {
      get
      {
        if( this.Selected )
        {
          SmartControl root = this.RootSmartControl;
          SmartControl parent = this.ParentSmartControl;

          // An item counts as focused only while it is the selected item and either its own
          // control or the root is focused or has a focused sub-control.
          if( parent != null || root != null )
          {
            bool parent_Focused = false;
            bool parent_WhileLeaving = false;
            bool parent_SubControlHasFocus = false;
            bool root_Focused = false;
            bool root_WhileLeaving = false;
            bool root_SubControlHasFocus = false;

            if( parent != null )
            {
              parent_WhileLeaving = parent.WhileLeaving;
              parent_Focused = parent.Focused;
              parent_SubControlHasFocus = parent.SubControlHasFocus;
            }
            if( root != null )
            {
              root_WhileLeaving = root.WhileLeaving;
              root_Focused = root.Focused;
              root_SubControlHasFocus = root.SubControlHasFocus;
            }

            // During a leave sequence in either control the item reports no focus.
            if( !parent_WhileLeaving && !root_WhileLeaving )
            {
              return parent_Focused || parent_SubControlHasFocus || root_Focused || root_SubControlHasFocus;
            }
          }
        }
        return false;
      }
    }
    #endregion

    #region AddedToCollection Event

    /// <summary>
    /// Raised when a new child SmartItem is added to the SmartItem's Items collection.
    /// </summary>
    [Category( "Action" )]
    [Browsable( true )]
    [Description( "Raised when a new child SmartItem is added to the SmartItem's Items collection." )]
    public event EventHandler AddedToCollection;

    /// <summary>
    /// Raises the AddedToCollection event.
    /// </summary>
    /// <param name="e">
    /// An EventArgs that contains the event data.
    /// </param>
    protected virtual void OnAddedToCollection( EventArgs e )
    {
      if( AddedToCollection != null )
        AddedToCollection( this, e );
    }

    internal void InvokeAddedToCollection()
    {
      this.CheckVirtualControlNeed();

      this.OnAddedToCollection( EventArgs.Empty );
    }
    #endregion

    #region Click Event

    /// <summary>
    /// Raised when the SmartItem is clicked.
    /// </summary>
    [Category( "Action" )]
    [Browsable( true )]
    [Description( "Raised when the SmartItem is clicked." )]
    public event SmartItemClickEventHandler Click;

    /// <summary>
    /// Raises the Click event.
    /// </summary>
    /// <param name="eventArgs">
    /// A SmartItemClickEventArgs that contains the event data.
    /// </param>
    protected virtual void OnClick( SmartItemClickEventArgs eventArgs )
    {
      if( Click != null )
        Click( this, eventArgs );
    }

    internal void InvokeOnClick( SmartItemClickEventArgs e )
    {
      // Disabled items get no Click outside design mode.
      if( this.IsEnabled || this.SmartDesignMode )
        this.OnClick( e );
    }
    #endregion

    #region DoubleClick Event

    /// <summary>
    /// Raised when the SmartItem is double-clicked.
    /// </summary>
    [Category( "Action" )]
    [Browsable( true )]
    [Description( "Raised when the SmartItem is double-clicked." )]
    public event EventHandler DoubleClick;

    /// <summary>
    /// Raises the DoubleClick event.
    /// </summary>
    /// <param name="eventArgs">
    /// An EventArgs that contains the event data.
    /// </param>
    protected virtual void OnDoubleClick( EventArgs eventArgs )
    {
      if( DoubleClick != null )
        DoubleClick( this, eventArgs );
    }

    internal void InvokeOnDoubleClick()
    {
      this.OnDoubleClick( EventArgs.Empty );
    }
    #endregion

    #region DropDownClosed Event

    /// <summary>
    /// Raised when a SmartItem's dropdown is closed.
    /// </summary>
    [Category( "Action" )]
    [Browsable( true )]
    [Description( "Raised when a SmartItem's dropdown is closed." )]
    public event EventHandler DropDownClosed;

    /// <summary>
    /// Raises the DropDownClosed event.
    /// </summary>
    /// <param name="eventArgs">
    /// An EventArgs that contains the event data.
    /// </param>
    protected virtual void OnDropDownClosed( EventArgs eventArgs )
    {
      if( DropDownClosed != null )
        DropDownClosed( this, eventArgs );
    }

    internal void InvokeDropDownClosed()
    {
      this.OnDropDownClosed( EventArgs.Empty );
    }
    #endregion

    #region KeyDown Event

    /// <summary>
    /// Raised when a key is pressed while the SmartItem has focus.
    /// </summary>
    [Category( "Key" )]
    [Browsable( true )]
    [Description( "Raised when a key is pressed while the SmartItem has focus." )]
    public event KeyEventHandler KeyDown;

    /// <summary>
    /// Raises the KeyDown event.
    /// </summary>
    protected virtual void OnKeyDown( KeyEventArgs e )
    {
      if( KeyDown != null )
        KeyDown( this, e );
    }

    internal void InvokeKeyDown( KeyEventArgs e )
    {
      // KeyDown also requires the item to be visible, because CanBeSelected checks both IsVisible
      // and IsEnabled. KeyPress and KeyUp only require IsEnabled.
      if( this.CanBeSelected || this.SmartDesignMode )
        OnKeyDown( e );
    }
    #endregion

    #region KeyPress Event

    /// <summary>
    /// Raised when a key is pressed while the SmartItem has focus.
    /// </summary>
    [Category( "Key" )]
    [Browsable( true )]
    [Description( "Raised when a key is pressed while the SmartItem has focus." )]
    public event KeyPressEventHandler KeyPress;

    /// <summary>
    /// Raises the KeyPress event.
    /// </summary>
    protected virtual void OnKeyPress( KeyPressEventArgs e )
    {
      if( KeyPress != null )
        KeyPress( this, e );
    }

    internal void InvokeKeyPress( KeyPressEventArgs e )
    {
      if( this.IsEnabled || this.SmartDesignMode )
        this.OnKeyPress( e );
    }
    #endregion

    #region KeyUp Event

    /// <summary>
    /// Raised when a key is released while the SmartItem has focus.
    /// </summary>
    [Category( "Key" )]
    [Browsable( true )]
    [Description( "Raised when a key is released while the SmartItem has focus." )]
    public event KeyEventHandler KeyUp;

    /// <summary>
    /// Raises the KeyUp event.
    /// </summary>
    protected virtual void OnKeyUp( KeyEventArgs e )
    {
      if( KeyUp != null )
        KeyUp( this, e );
    }

    internal void InvokeKeyUp( KeyEventArgs e )
    {
      if( this.IsEnabled || this.SmartDesignMode )
        this.OnKeyUp( e );
    }
    #endregion

    #region MouseDown Event

    /// <summary>
    /// Raised when the mouse pointer is over the SmartItem and a mouse button is pressed.
    /// </summary>
    [Category( "Mouse" )]
    [Browsable( true )]
    [Description( "Raised when the mouse pointer is over the SmartItem and a mouse button is pressed." )]
    public event MouseEventHandler MouseDown;

    /// <summary>
    /// Raises the MouseDown event.
    /// </summary>
    protected virtual void OnMouseDown( MouseEventArgs e )
    {
      if( MouseDown != null )
        MouseDown( this, e );
    }

    /// <summary>
    /// Mouse down and up are forwarded whatever the enabled state. Other mouse events are filtered.
    /// </summary>
    internal void InvokeOnMouseDown( MouseEventArgs e )
    {
      this.OnMouseDown( e );
    }
    #endregion

    #region MouseEnter Event

    /// <summary>
    /// Raised when the mouse pointer enters the SmartItem.
    /// </summary>
    [Category( "Mouse" )]
    [Browsable( true )]
    [Description( "Raised when the mouse pointer enters the SmartItem." )]
    public event EventHandler MouseEnter;

    /// <summary>
    /// Raises the MouseEnter event.
    /// </summary>
    protected virtual void OnMouseEnter( EventArgs e )
    {
      if( MouseEnter != null )
        MouseEnter( this, e );
    }

    internal void InvokeMouseEnter()
    {
      if( this.IsEnabled || this.SmartDesignMode )
      {
        this.CheckVirtualControlNeed();

        // Size and paint are refreshed on hover changes only when an OverFont is set. Otherwise
        // OverFont returns Font and the measured size cannot change.
        if( this.ShouldSerializeOverFont() )
        {
          this.CalculateIdealSize();
          this.Invalidate();
        }

        OnMouseEnter( EventArgs.Empty );
      }
    }
    #endregion

    #region MouseHover Event

    /// <summary>
    /// Raised when the mouse pointer hovers over the SmartItem.
    /// </summary>
    [Category( "Mouse" )]
    [Browsable( true )]
    [Description( "Raised when the mouse pointer hovers over the SmartItem." )]
    public event EventHandler MouseHover;

    /// <summary>
    /// Raises the MouseHover event.
    /// </summary>
    protected virtual void OnMouseHover( EventArgs e )
    {
      if( MouseHover != null )
        MouseHover( this, e );
    }

    internal void InvokeMouseHover()
    {
      if( this.IsEnabled || this.SmartDesignMode )
        OnMouseHover( EventArgs.Empty );
    }
    #endregion

    #region MouseLeave Event

    /// <summary>
    /// Raised when the mouse pointer leaves the SmartItem.
    /// </summary>
    [Category( "Mouse" )]
    [Browsable( true )]
    [Description( "Raised when the mouse pointer leaves the SmartItem." )]
    public event EventHandler MouseLeave;

    /// <summary>
    /// Raises the MouseLeave event.
    /// </summary>
    protected virtual void OnMouseLeave( EventArgs e )
    {
      if( MouseLeave != null )
        MouseLeave( this, e );
    }

    internal void InvokeMouseLeave()
    {
      if( this.IsEnabled || this.SmartDesignMode )
      {
        this.CheckVirtualControlNeed();

        if( this.ShouldSerializeOverFont() )
        {
          this.CalculateIdealSize();
          this.Invalidate();
        }

        OnMouseLeave( EventArgs.Empty );
      }
    }
    #endregion

    #region MouseMove Event

    /// <summary>
    /// Raised when the mouse pointer is moved over the SmartItem.
    /// </summary>
    [Category( "Mouse" )]
    [Browsable( true )]
    [Description( "Raised when the mouse pointer is moved over the SmartItem." )]
    public event MouseEventHandler MouseMove;

    /// <summary>
    /// Raises the MouseMove event.
    /// </summary>
    protected virtual void OnMouseMove( MouseEventArgs e )
    {
      if( MouseMove != null )
        MouseMove( this, e );
    }

    internal void InvokeMouseMove( MouseEventArgs e )
    {
      if( this.IsEnabled || this.SmartDesignMode )
        OnMouseMove( e );
    }
    #endregion

    #region MouseUp Event

    /// <summary>
    /// Raised when the mouse pointer is over the SmartItem and a mouse button is released.
    /// </summary>
    [Category( "Mouse" )]
    [Browsable( true )]
    [Description( "Raised when the mouse pointer is over the SmartItem and a mouse button is released." )]
    public event MouseEventHandler MouseUp;

    /// <summary>
    /// Raises the MouseUp event.
    /// </summary>
    protected virtual void OnMouseUp( MouseEventArgs e )
    {
      if( MouseUp != null )
        MouseUp( this, e );
    }

    internal void InvokeOnMouseUp( MouseEventArgs e )
    {
      OnMouseUp( e );
    }
    #endregion

    #region OpeningDropDown Event

    /// <summary>
    /// Raised when a SmartItem's dropdown is opened.
    /// </summary>
    [Category( "Action" )]
    [Browsable( true )]
    [Description( "Raised when a SmartItem's dropdown is opened." )]
    public event EventHandler OpeningDropDown;

    /// <summary>
    /// Raises the OpeningDropDown event.
    /// </summary>
    /// <param name="eventArgs">
    /// An EventArgs that contains the event data.
    /// </param>
    protected virtual void OnOpeningDropDown( EventArgs eventArgs )
    {
      if( OpeningDropDown != null )
        OpeningDropDown( this, eventArgs );
    }

    internal void InvokeOpeningDropDown()
    {
      this.OnOpeningDropDown( EventArgs.Empty );
    }
    #endregion

    #region Paint Event

    /// <summary>
    /// Raised when the SmartItem is painted.
    /// </summary>
    [Category( "Appearance" )]
    [Browsable( true )]
    [Description( "Raised when the SmartItem is painted." )]
    public event SmartItemPaintEventHandler Paint;
    #endregion

    #region HitTest

    public SmartItemSection HitTest()
    {
      SmartControl parentCtrl = this.ParentSmartControl;
      // Throws when the item has no parent control, since screen coordinates cannot be mapped
      // without one.
      if( parentCtrl == null )
        throw new System.InvalidOperationException( "An attempt was made to perform a hit test on a SmartItem that does not have a parent SmartControl." );

      // Uses the current screen cursor position converted to the parent control's client
      // coordinates.
      Point pt = parentCtrl.PointToClient( System.Windows.Forms.Cursor.Position );
      return HitTest( pt );
    }

    /// <summary>
    /// Determines the portion of a SmartItem that is at a given point.
    /// </summary>
    /// <param name="point">
    /// A Point that is being evaluated.
    /// </param>
    /// <returns>
    /// A SmartItemSection value that specifies where the point is located.
    /// </returns>
    public virtual SmartItemSection HitTest( Point point )
    {
      // The base implementation ignores the point. Any item with a drop-down reports DropDown
      // everywhere.
      if( this.DropDownFormType != null )
        return SmartItemSection.DropDown;

      return SmartItemSection.Inside;
    }
    #endregion

    #region CalculateIdealSize

    /// <summary>
    /// Sets the guideline size of the SmartItem according to the text, image and borders.
    /// </summary>
    public void CalculateIdealSize()
    {
      // A 1x1 bitmap supplies a Graphics for text measurement, so sizes can be computed before any
      // window handle exists.
      using( Bitmap bitmap = new Bitmap( 1, 1 ) )
      {
        using( Graphics graphics = Graphics.FromImage( bitmap ) )
        {
          this.CalcNewSize( graphics ); //this gives us the size assuming border is already initialized
        }
      }
    }
    #endregion

    #region OpenDropDown

    public void OpenDropDown()
    {
      SmartControl parentControl = this.ParentSmartControl;
      if( parentControl != null )
        parentControl.Items.DroppedDownItem = this;
    }
    #endregion

    #region CloseDropDown
    public void CloseDropDown( bool allLevels )
    {
      SmartControl rootControl = this.RootSmartControl;
      if( rootControl == null || m_containingCollection == null )
        return;

      // With allLevels, whatever item the root has dropped down is closed, not only this one.
      if( allLevels )
      {
        if( rootControl.Items.DroppedDownItem != null )
        {
          rootControl.Items.DroppedDownItem = null;
          return;
        }
      }
      else
      {
        SmartControl mParent = ParentSmartControl;
        if( mParent != null )
        {
          // Without allLevels, the drop-down closes only when this item is the one open in its
          // parent control.
          if( mParent.Items.DroppedDownItem == this )
            mParent.Items.DroppedDownItem = null;
          return;
        }
      }
    }

    public void CloseDropDown()
    {
      this.CloseDropDown( false );
    }
    #endregion

    #region DoClick

    public void DoClick()
    {
      this.DoClick( ClickSource.Code );
    }
    #endregion

    #region EnsureVisible
    public virtual void EnsureVisible()
    {
      SmartControl mParent = ParentSmartControl;

      if( m_containingCollection == null || mParent == null )
        throw new System.InvalidOperationException( "An attempt was made to bring into view a SmartItem that does not have a parent." );

      // Every ancestor is forced visible first. Otherwise IsVisible stays false and
      // DisplayRectangle below is empty.
      for( SmartItem mParentItem = this.ParentItem; mParentItem != null; mParentItem = mParentItem.ParentItem )
        mParentItem.MakeVisible();

      this.Visible = true;
      // Updates are suspended while the scroll offset is worked out. The finally block always
      // resumes them, even when a step throws.
      mParent.SuspendUpdate();

      try
      {
        Rectangle rect = this.DisplayRectangle;
        Margins mMargins = mParent.Items.Margins;
        Size availSize = mParent.Items.SizeAvailableForDrawingItems;

        rect.Offset( mParent.Items.OffsetScrollBars );

        //We need to find which is the container of these items, the parent item has one! If the item is visible (sub-item), the parent is visible, hence
        //it has a presenter.
        SmartItemCollection parentCollection = this.ContainingCollection;
        // This walks up to the nearest collection that shows a scroll bar, because that is the one
        // whose offset must change. When no ancestor scrolls, the root collection of the parent
        // control is used.
        while( !parentCollection.HorizontalScrollBarShown && !parentCollection.VerticalScrollBarShown )
        {
          if( parentCollection.ParentItem != null )
            parentCollection = parentCollection.ParentItem.ContainingCollection;
          else
          {
            parentCollection = mParent.Items;
            break;
          }
        }

        // The visible area starts at the root scroll offset plus the margins, sized to the
        // drawable area of the root collection. For a nested scrolling collection, its own bounds
        // and drawable size are used instead.
        Rectangle parentVisibilityRect = new Rectangle( mParent.Items.OffsetScrollBars.X + mMargins.Left, mParent.Items.OffsetScrollBars.Y + mMargins.Top,
          availSize.Width, availSize.Height );

        if( parentCollection.ParentItem != null )
        {
          parentVisibilityRect = new Rectangle( mParent.Items.OffsetScrollBars.X + mMargins.Left + parentCollection.Bounds.Left,
            mParent.Items.OffsetScrollBars.Y + mMargins.Top + parentCollection.Bounds.Top, parentCollection.SizeAvailableForDrawingItems.Width,
            parentCollection.SizeAvailableForDrawingItems.Height );
        }

        Point pt = Point.Empty;
        // The vertical scroll delta brings the item just into view. Example: view Top 0 and Bottom
        // 100, item Top 90 and Bottom 120 (height 30), gives a delta of 120 - 100 = 20, so the
        // bottoms line up. An item taller than the view is aligned by its top instead: item
        // 50..250 gives a delta of 50.
        if( ( ( rect.Bottom > parentVisibilityRect.Bottom ) ) && ( rect.Top > parentVisibilityRect.Top ) )
        {
          if( rect.Height < parentVisibilityRect.Height )
            pt.Offset( 0, rect.Bottom - parentVisibilityRect.Bottom );

          else
            pt.Offset( 0, rect.Top - parentVisibilityRect.Top );
        }
        else if( ( ( rect.Top < parentVisibilityRect.Top ) ) && ( rect.Bottom < parentVisibilityRect.Bottom ) )
        {
          if( rect.Height < parentVisibilityRect.Height )
            pt.Offset( 0, rect.Top - parentVisibilityRect.Top );

          else
            pt.Offset( 0, rect.Bottom - parentVisibilityRect.Bottom );
        }

        // Horizontal counterpart of the vertical rule: align the right edge, or the left edge when
        // the item is wider than the view.
        if( ( rect.Right > parentVisibilityRect.Right ) && ( rect.Left > parentVisibilityRect.Left ) )
        {
          if( rect.Width < parentVisibilityRect.Width )
            pt.Offset( rect.Right - parentVisibilityRect.Right, 0 );

          else
            pt.Offset( rect.Left - parentVisibilityRect.Left, 0 );
        }
        else if( ( rect.Left < parentVisibilityRect.Left ) && ( rect.Right < parentVisibilityRect.Right ) )
        {
          if( rect.Width < parentVisibilityRect.Width )
            pt.Offset( rect.Left - parentVisibilityRect.Left, 0 );

          else
            pt.Offset( rect.Right - parentVisibilityRect.Right, 0 );
        }

        // The delta is relative, so it is added to the collection's current offset before being
        // assigned. A zero delta leaves scrolling untouched.
        if( !pt.IsEmpty )
        {
          pt.Offset( parentCollection.OffsetScrollBars.X, parentCollection.OffsetScrollBars.Y );
          parentCollection.OffsetScrollBars = pt;
        }
      }
      finally
      {
        mParent.ResumeUpdate();
      }
    }
    #endregion

    #region Refresh
    public void Refresh()
    {
      SmartControl parentControl = this.ParentSmartControl;
      if( parentControl != null )
      {
        this.Invalidate( true );

        // In design mode the ideal size is recalculated and the item invalidated again, since the
        // size may have changed.
        if( this.DesignMode )
        {
          this.CalculateIdealSize();
          this.Invalidate( true );
        }

        parentControl.UpdateInvalidatedRegion();
      }
    }
    #endregion

    #region Invalidate

    public void Invalidate()
    {
      this.Invalidate( false );
    }

    public void Invalidate( bool invalidateChildren )
    {
      SmartControl parentCtrl = this.ParentSmartControl;
      if( parentCtrl != null )
      {
        Rectangle displayRect = DisplayRectangle;
        // A zero-sized or hidden item invalidates nothing, and its children are skipped too.
        if( displayRect.Width > 0 && displayRect.Height > 0 )
        {
          parentCtrl.Invalidate( displayRect );

          if( invalidateChildren )
          {
            SmartItemCollection itemsCollection = this.Items;
            if( itemsCollection.Count > 0 )
            {
              // Child bounds are offset by the containing collection's absolute offset so they map
              // to control coordinates.
              Rectangle rect = itemsCollection.Bounds;
              if( rect.Width > 0 && rect.Height > 0 )
              {
                Point pnt = Point.Empty;
                if( m_containingCollection != null )
                  pnt = m_containingCollection.AbsoluteOffset;

                parentCtrl.InvalidateRectangle( rect, pnt );
              }
            }
          }
        }
      }
    }
    #endregion

    #region IsMnemonic
    /// <summary>
    /// Indicates whether the specified keys are a mnemonic.
    /// </summary>
    /// <param name="key">
    /// The Keys to check.
    /// </param>
    /// <returns>
    /// True if the key is a mnemonic of the text, otherwise false.
    /// </returns>
    public bool IsMnemonic( Keys key )
    {
      // Convert.ToChar uses the numeric key value. Pass a key code without modifier flags, since
      // values above 0xFFFF make it throw OverflowException.
      return Control.IsMnemonic( Convert.ToChar( key, CultureInfo.InvariantCulture ), m_text );
    }

    internal string GetMnemonics()
    {
      // Returns the character after each '&' prefix. Example: "&File &Edit" gives "FE". A trailing
      // '&' has no following character and is skipped.
      if( m_text == null )
        return string.Empty;
      StringBuilder mnemonics = new StringBuilder( 2 );
      int lastIndex = ( m_text.Length - 1 );
      char letter = '&';
      int index = m_text.IndexOf( '&' );
      while( ( index >= 0 ) && ( index < lastIndex ) )
      {
        index++;
        letter = m_text[index];
        if( letter != '&' )
          mnemonics.Append( letter );
        index = m_text.IndexOf( '&', index + 1 );
      }
      return mnemonics.ToString();
    }
    #endregion

    #region Select

    /// <summary>
    /// Selects the SmartItem if it can be selected.
    /// </summary>
    public void Select()
    {
      if( this.CanBeSelected )
      {
        SmartControl parentCtrl = this.ParentSmartControl;
        // The parent control takes focus first unless it already has it, directly or through a
        // sub-control. Focus is never moved in design mode.
        if( parentCtrl != null && parentCtrl.CanSelect && parentCtrl.CanFocus && !parentCtrl.SmartDesignMode &&
          !parentCtrl.Focused && !parentCtrl.SubControlHasFocus )
        {
          parentCtrl.Focus();
        }
        this.Selected = true;
      }
    }
    #endregion

    #region IsDropDownOpen

    /// <summary>
    /// Gets a value indicating whether the SmartItem's dropdown is in the open position.
    /// </summary>
    protected internal bool IsDropDownOpen
    {
      get
      {
        bool dropDownOpen = false;

        if( m_containingCollection != null )
        {
          // The drop-down counts as open if this item is dropped down in its own collection or in
          // the parent control's root items.
          dropDownOpen = ( m_containingCollection.DroppedDownItem == this );

          if( !dropDownOpen && m_containingCollection.SmartControl != null )
            dropDownOpen = ( m_containingCollection.SmartControl.Items.DroppedDownItem == this );
        }

        return dropDownOpen;
      }
    }
    #endregion

    #region HasMouseDown

    protected internal bool HasMouseDown
    {
      get
      {
        SmartControl rootControl = this.RootSmartControl;
        SmartControl parent = this.ParentSmartControl;

        // Same rule as HasMouseOver, but based on the item the parent control records as pressed.
        return this.IsEnabled &&
          rootControl != null && m_containingCollection != null && parent != null && parent.DownSmartItemInternal == this &&
          ( !rootControl.DesignModeInternal || this.ActiveInDesigner );
      }
    }
    #endregion

    #region PreferredSmartItemTypes

    /// <summary>
    /// Gets the types of child SmartItems preferred when inserting items in the designer.
    /// </summary>
    protected internal virtual Type[] PreferredSmartItemTypes
    {
      get { return null; }
    }
    #endregion

    #region ExcludedSmartItemTypes

    /// <summary>
    /// Gets a list of type of the child SmartItems that should not be available in the DropDown menu in the designer.
    /// </summary>
    /// <value>
    /// An array of child SmartItem types that should not be available in the DropDown menu in the designer.
    /// </value>
    protected virtual Type[] ExcludedSmartItemTypes
    {
      get { return null; }
    }
    #endregion

    #region ContainerSize Property
    /// <summary>
    /// Gets the drawing area available to the SmartItem.
    /// </summary>
    protected Size ContainerSize
    {
      get
      {
        if( this.ParentSmartControl != null && m_containingCollection != null )
        {
          Size size = m_containingCollection.SizeAvailableForDrawingItems;

          // Removes the same 13-pixel arrow strip from the available width, never going below
          // zero.
          if( m_clickHereItem || m_isDesignTimeSelected )
            size.Width = Math.Max( 0, ( size.Width - 13 ) );

          return size;
        }

        return Size.Empty;
      }
    }
    #endregion

    #region SmartDesignMode Property
    protected internal bool SmartDesignMode
    {
      get
      {
        SmartControl parentCtrl = this.ParentSmartControl;
        return ( parentCtrl != null && parentCtrl.SmartDesignMode );
      }
    }
    #endregion

    #region PaintItemsBackground
    /// <summary>
    /// Draw the background for all the child items of this SmartItem. 
    /// </summary>
    /// <param name="e">
    /// The information necessary to draw background for all the child items of this SmartItem.
    /// </param>
    /// <remarks>
    /// To allow the Items to be drawn you need to call Items.PaintItemsBackground in your drawing code.
    /// </remarks>
    protected virtual void PaintItemsBackground( SmartPaintEventArgs e )
    {
      this.Items.PaintItemsBackground( e );
    }
    #endregion

    #region GetPropertyValue
    protected object GetPropertyValue( object key, object defaultValue )
    {
      // A key stored with a null value is treated as absent and yields defaultValue.
      if( ( m_properties != null ) && m_properties.ContainsKey( key ) && m_properties[key] != null )
        return m_properties[key];

      return defaultValue;
    }
    #endregion

    #region SetPropertyValue
    protected void SetPropertyValue( object key, object value )
    {
      // The table is created on first write. Writing null removes the key, so the table never
      // holds null values.
      if( m_properties == null )
        m_properties = new Hashtable();

      if( m_properties.ContainsKey( key ) )
      {
        if( value != null )
          m_properties[key] = value;
        else
          m_properties.Remove( key );
      }
      else if( value != null )
      {
        m_properties.Add( key, value );
      }
    }
    #endregion

    #region DoClick

    protected void DoClick( ClickSource action )
    {
      SmartControl mParent = ParentSmartControl;
      if( mParent != null )
        mParent.InvokeItemClick( this, action );
    }
    #endregion

    #region MakeVisible

    /// <summary>
    /// This method is used to force the SmartItem to be visible.
    /// It is mainly called when we need to call EnsureVisible on a hidden object.
    /// You should not use this method if the SmartItem has a special way of
    /// being visible, such as linked to a property.
    /// </summary>
    protected virtual void MakeVisible()
    {
      this.Visible = true;
    }
    #endregion

    #region AllowTabStop

    /// <summary>
    /// Indicates if the SmartItem can be tab stopped.
    /// </summary>
    /// <param name="selectedSmartItem">
    /// The currently selected SmartItem : we will select the next SmartItem
    /// if the user presses the tabKey.
    /// </param>
    /// <param name="forward">
    /// Indicates if the item will get focus if it is the next after the selected item.
    /// </param>
    /// <returns>
    /// True if the SmartItem cares about tabbing, false otherwise.
    /// </returns>
    protected virtual bool AllowTabStop( SmartItem selectedSmartItem, bool forward )
    {
      return false;
    }

    #endregion

    #region CreateDefaultLayout
    /// <summary>
    /// Create default SmartLayout instance for SmartItem
    /// </summary>
    /// <returns>Default SmartLayout for SmartItem</returns>
    protected virtual SmartLayout CreateDefaultLayout()
    {
      return null;
    }
    #endregion

    #region CreateVirtualControl
    /// <summary>
    /// Creates a VirtualControl instance for a SmartItem
    /// </summary>
    /// <returns>A VirtualControl instance or null if not needed.</returns>
    protected virtual VirtualControl CreateVirtualControl()
    {
      return null;
    }
    #endregion

    #region RaiseEvent
    /// <summary>
    /// Invokes the delegate associated with an Event key
    /// </summary>
    /// <param name="eventKey">The key of the Event</param>
    protected void RaiseEvent( object eventKey, EventArgs e )
    {
      // Handlers are kept in the Component's Events list. DynamicInvoke wraps a handler's
      // exception in TargetInvocationException.
      Delegate EventDelegate = Events[eventKey];

      if( EventDelegate != null )
        EventDelegate.DynamicInvoke( new object[] { this, e } );
    }
    #endregion

    #region DoPaint
    internal void InvokeDrawAdornments( SmartItemPaintEventArgs e )
    {
      if( !this.Visible )
      {
        // Hidden items shown in the designer are washed over with white at 70% opacity. The
        // multiply and divide leave Opacity as it was before the call.
        e.SmartPaint.Opacity *= 0.7; //Painting then unpainting doesn't yield the same color...
        e.SmartPaint.FillRectangle( Color.White, e.Bounds );
        e.SmartPaint.Opacity /= 0.7;
      }

      Color bgColor = Color.Empty;
      if( m_isDesignTimeSelected )
        bgColor = Color.Red;
      else if( m_clickHereItem )
        bgColor = Color.Yellow;

      if( bgColor != Color.Empty )
      {
        // The four 2-pixel borders are drawn red for a design-selected item and yellow for a
        // click-here item. The height % 2 and width % 2 terms shift the bottom and right strips by
        // one pixel on odd sizes.
        e.SmartPaint.FillShadeRectangle( new Rectangle( 0, 0, e.Bounds.Width, 2 ), Color.Black, bgColor );
        e.SmartPaint.FillShadeRectangle( new Rectangle( ( e.Bounds.Height % 2 ), ( e.Bounds.Height - 2 ), ( e.Bounds.Width - ( e.Bounds.Height % 2 ) ), 2 ), Color.Black, bgColor );
        e.SmartPaint.FillShadeRectangle( new Rectangle( 0, 2, 2, ( e.Bounds.Height - 2 ) ), Color.Black, bgColor );
        e.SmartPaint.FillShadeRectangle( new Rectangle( ( e.Bounds.Width - 2 ), ( e.Bounds.Width % 2 ), 2, ( e.Bounds.Height - ( e.Bounds.Width % 2 ) ) ), Color.Black, bgColor );

        // This separator sits 15 pixels from the right edge. The arrow icon drawn 10 pixels from
        // the right falls inside the 13-pixel strip added by CalcNewSize.
        e.SmartPaint.FillShadeRectangle( new Rectangle( ( e.Bounds.Width - 15 ), ( ( e.Bounds.Width % 2 ) + 1 ), 2, ( e.Bounds.Height - ( e.Bounds.Width % 2 ) - 1 ) ), Color.Black, bgColor );
        using( Bitmap bmp = new Bitmap( typeof( SmartControl ), "DropDownArrow.ico" ) )
        {
          if( bmp != null )
            e.SmartPaint.DrawBitmap( bmp, ( e.Bounds.Width - 10 ), ( ( e.Bounds.Height / 2 ) - 1 ) );
        }
      }

      //In the end, the ClickHereItem gets semi-transparent, otherwise it kind of interfere
      if( m_clickHereItem )
      {
        // Painted last so the white veil also covers the borders and arrow.
        e.SmartPaint.Opacity *= 0.35;
        e.SmartPaint.FillRectangle( Color.White, e.Bounds );
        e.SmartPaint.Opacity /= 0.35;
      }
    }
    #endregion

    #region Private properties
    #region ActiveInDesigner Property
    internal bool ActiveInDesigner
    {
      get
      {
        // The attribute is read by reflection on every call. A type without it is not active in
        // the designer.
        ActiveInDesignerAttribute attr = (ActiveInDesignerAttribute)Attribute.GetCustomAttribute( this.GetType(), typeof( ActiveInDesignerAttribute ) );

        if( attr == null )
          return false;

        return attr.ActiveInDesigner;
      }
    }
    #endregion

    #region IsInternal Property

    internal bool IsInternal
    {
      get
      {
        InternalSmartItemAttribute attr = ( InternalSmartItemAttribute )Attribute.GetCustomAttribute( this.GetType(), typeof( InternalSmartItemAttribute ) );

        if( attr == null )
          return false;

        return attr.IsInternal;
      }
    }
    #endregion

    #region DefaultSmartItemType Property
    internal Type DefaultSmartItemType
    {
      get
      {
        // The first preferred type is the default. With no preferred types there is none.
        if( ( this.PreferredSmartItemTypes != null ) && ( this.PreferredSmartItemTypes.Length > 0 ) )
          return this.PreferredSmartItemTypes[0];

        return null;
      }
    }
    #endregion

    #region DropDownType Property
    Type m_dropDownType = null;

    internal Type DropDownFormType
    {
      get { return m_dropDownType; }
    }

    static Hashtable DropDownTypes = new Hashtable();
    #endregion

    #region CloseDropDownOnMouseDown
    internal bool CloseDropDownOnMouseDown
    {
      get
      {
        DropDownAttribute attr = ( DropDownAttribute )Attribute.GetCustomAttribute( this.GetType(), typeof( DropDownAttribute ) );

        // Without a DropDownAttribute, a mouse down on the parent closes the drop-down and the
        // drop-down is not locked.
        if( attr == null )
          return true;

        return attr.CloseDropDownOnParentMouseDown;
      }
    }
    #endregion

    #region LockDropDown
    internal bool LockDropDown
    {
      get
      {
        DropDownAttribute attr = ( DropDownAttribute )Attribute.GetCustomAttribute( this.GetType(), typeof( DropDownAttribute ) );

        if( attr == null )
          return false;

        return attr.LockDropDown;
      }
    }
    #endregion

    #region IsDesignTimeSelected
    internal bool IsDesignTimeSelected
    {
      get
      {
        // Unlike DesignTimeSelected, this is true when any descendant is design-selected.
        bool isDesignTimeSelected = m_isDesignTimeSelected;

        if( !isDesignTimeSelected )
        {
          foreach( SmartItem item in this.Items )
          {
            isDesignTimeSelected = item.IsDesignTimeSelected;

            if( isDesignTimeSelected )
              break;
          }
        }

        return isDesignTimeSelected;
      }
    }
    #endregion

    #region DesignTimeSelected
    internal bool DesignTimeSelected
    {
      get
      {
        return m_isDesignTimeSelected;
      }
      set
      {
        // The design-time flag is pushed into this item's children and its siblings' collection.
        // Each stays in design mode while any member is design-selected.
        if( m_isDesignTimeSelected != value )
        {
          m_isDesignTimeSelected = value;

          // A newly design-selected item is scrolled into view first.
          if( m_isDesignTimeSelected )
            this.EnsureVisible();

          if( m_isDesignTimeSelected )
          {
            this.Items.SmartDesignMode = true;
          }
          else
          {
            bool hasDesignSelectedChild = false;
            foreach( SmartItem smartItem in this.Items )
            {
              if( smartItem.DesignTimeSelected )
              {
                hasDesignSelectedChild = true;
                break;
              }
            }

            this.Items.SmartDesignMode = hasDesignSelectedChild;
          }

          // Top-level items leave their containing collection's design mode unchanged.
          if( this.ParentItem != null )
          {
            if( this.ParentItem.DesignTimeSelected )
            {
              this.ContainingCollection.SmartDesignMode = true;
            }
            else
            {
              bool hasDesignSelectedSibling = false;

              foreach( SmartItem smartItem in this.ContainingCollection )
              {
                if( smartItem.DesignTimeSelected )
                {
                  hasDesignSelectedSibling = true;
                  break;
                }
              }

              this.ContainingCollection.SmartDesignMode = hasDesignSelectedSibling;
            }
          }

          this.Invalidate();
        }
      }
    }

    bool m_clickHereItem = false;
    bool m_isDesignTimeSelected = false;
    #endregion

    #region Properties
    internal Hashtable Properties
    {
      get { return m_properties; }
    }
    #endregion

    internal SmartControl CreateSubSmartControl()
    {
      if( m_smartItems == null )
        throw new SmartUIInternalException( "Cannot create a sub SmartControl if Items is null." );

      m_subSmartControl = new SubSmartControl( this );

      // Updates stay suspended while the sub control copies the root's cues, opacity and font, so
      // it is not laid out with half-copied settings.
      m_subSmartControl.SuspendUpdate();

      m_subSmartControl.Items.SmartControl = m_subSmartControl;
      SmartControl parentCtrl = this.ParentSmartControl;
      m_subSmartControl.ItemsImageList = parentCtrl != null ? parentCtrl.ItemsImageList : null;
      SmartControl rootControl = this.RootSmartControl;
      if( rootControl != null )
      {
        m_subSmartControl.InternalShowKeyboardCues = rootControl.InternalShowKeyboardCues;
        m_subSmartControl.Opacity = rootControl.Opacity;
        m_subSmartControl.Font = rootControl.Font;

        // In design mode the sub control shows only sited items and click-here items; other
        // children are removed.
        if( rootControl.SmartDesignMode && ( !m_clickHereItem ) )
        {
          m_subSmartControl.SetSmartDesignMode( true );

          // The loop runs from the end so RemoveAt does not shift items that have not been
          // visited.
          for( int i = m_subSmartControl.Items.Count - 1; i >= 0; i-- )
          {
            SmartItem item = m_subSmartControl.Items[i];

            if( !item.ClickHereItem && ( item.Site == null ) )
              m_subSmartControl.Items.RemoveAt( i );
          }
        }
      }

      m_subSmartControl.ResumeUpdate();

      return m_subSmartControl;
    }

    internal void CalcNewSize( Graphics g )
    {
      Font calcFont = null;

      // The font used for measuring follows the hover state. This is why OverFont changes and
      // mouse enter/leave recalculate the size.
      if( this.HasMouseOver )
        calcFont = this.OverFont;
      else
        calcFont = this.Font;

      if( ( m_containingCollection != null ) && ( calcFont != null ) )
      {
        Size size = Size.Empty;
        using( StringFormat stringFormat = new StringFormat() )
        {
          // With Show the '&' prefix is not measured as a character. With None it is counted in
          // the width.
          if( this.UseMnemonic )
            stringFormat.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Show;
          else
            stringFormat.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.None;

          size = this.CalculateSize( g, calcFont, stringFormat );
        }

        // Click-here and design-selected items reserve 13 pixels for the drop-down arrow drawn in
        // InvokeDrawAdornments, and at least 10 pixels of height.
        if( m_clickHereItem || m_isDesignTimeSelected ) //add the drop down arrow
        {
          size.Width += 13;

          if( size.Height < 10 ) //min height for drop down
            size.Height = 10;
        }

        // The layout is only re-run when the measured size actually changes, which keeps repeated
        // calls cheap.
        if( m_idealSize != size )
        {
          m_idealSize = size;

          //it could happen during Draw that IdealSize is set, but you don't have a collection (m_containingCollection == null)
          //so you always have to check against null
          if( m_containingCollection.Layout != null )
            m_containingCollection.Layout.InvokeLayout();
        }
      }
    }

    internal void OpenDropDown( System.Windows.Forms.Control control, System.Drawing.Point point )
    {
      // A point opens the drop-down with an empty size.
      this.OpenDropDown( control, new Rectangle( point, Size.Empty ) );
    }

    internal void OpenDropDown( System.Windows.Forms.Control control, Rectangle dropdownBounds )
    {
      Point bounds = dropdownBounds.Location;
      // The location is treated as control coordinates when a control is given, and as screen
      // coordinates otherwise.
      if( control != null )
        bounds = control.PointToScreen( bounds );

      SmartControl mParent = ParentSmartControl;
      if( mParent != null )
        mParent.DoDropDown( this, new Rectangle( bounds, dropdownBounds.Size ) );
    }

    internal void DoPaint( SmartItemPaintEventArgs e )
    {
      // Foreground and virtual control paint first, so Paint handlers draw on top of them.
      this.PaintForeground( e );

      if( m_virtualControl != null && m_virtualControl.IsVirtual )
        m_virtualControl.InvokeDrawVirtualControl( e );

      if( this.Paint != null ) //NOTE! This event does not actually paint anything, it just holds your drawing code
        Paint( this, e );
    }

    internal void InvokePaintItemsBackground( SmartPaintEventArgs e )
    {
      this.PaintItemsBackground( e );
    }

    /// <summary>
    /// Calculate the ideal size of the SmartItem.
    /// </summary>
    /// <param name="graphics">
    /// Graphics instance used for drawing.
    /// </param>
    /// <param name="font">
    /// The font to be used in drawing.
    /// </param>
    /// <param name="format">
    /// The mnemonic setting.
    /// </param>
    /// <returns>
    /// The size of the text, the image plus borders.
    /// </returns>
    protected abstract Size CalculateSize( Graphics graphics, Font font, StringFormat format );

    /// <summary>
    /// Draw foreground elements of the SmartItem. Will be called between
    /// BeginDraw and EndDraw of SmartPaintEventArgs.
    /// </summary>
    /// <param name="e">
    /// Drawing information for the item.
    /// </param>
    protected abstract void PaintForeground( SmartItemPaintEventArgs e );


    internal SmartControl SubSmartControl
    {
      get { return m_subSmartControl; }
    }

    internal void ClearSubSmartControl()
    {
      m_subSmartControl = null;
    }

    internal bool ClickHereItem
    {
      get { return m_clickHereItem; }
      set
      {
        if( m_clickHereItem != value )
        {
          m_clickHereItem = value;

          // Only a click-here item in the root collection is scrolled into view.
          if( m_clickHereItem && ( m_containingCollection != null ) && m_containingCollection.IsRootCollection )
            this.EnsureVisible();

          SmartControl mParent = ParentSmartControl;
          if( ( m_smartItems != null ) && ( mParent != null ) )
            mParent.Items.Layout.InvokeLayout();
        }
      }
    }

    internal void CheckVirtualControlNeed()
    {
      if( m_virtualControl != null )
        m_virtualControl.CheckControlNeed();
    }

    internal void InvokeRemovedFromCollection()
    {
      this.CheckVirtualControlNeed();
    }

    internal void InvokeMnemonic()
    {
      this.ProcessMnemonic();
    }


    internal System.Drawing.Rectangle InternalRectangleForStorage
    {
      get
      {
        return m_itemRectangle;
      }
      set
      {
        m_itemRectangle = value;
      }
    }

    /// <summary>
    /// Indicates whether the SmartItem is in design mode.
    /// </summary>
    /// <value>A Boolean indicating whether the SmartItem is in design mode.</value>
    /// <remarks>
    /// This property acts like the base DesignMode property except for a click here item, in which case
    /// it always returns true. This can then be used to trigger editor operations on properties when the
    /// parent control hasn't been added to the form yet.
    /// </remarks>
    internal bool IsDesignMode
    {
      get
      {
        if( m_clickHereItem )
          return true;

        return this.DesignMode;
      }
    }
    #endregion

    #region Internal Methods

    internal void SetIndex( int newIndex )
    {
      // IndexChanged is raised only on an actual change.
      if( m_index != newIndex )
      {
        m_index = newIndex;
        OnIndexChanged( EventArgs.Empty );
      }
    }

    internal void SetItemsCollection( SmartItemCollection collection )
    {
      // The scroll handler is attached only for items with a virtual control. It is detached from
      // the old collection first, so at most one subscription exists.
      if( m_virtualControl != null && m_containingCollection != null )
        m_containingCollection.ScrollChange -= new EventHandler( ContainingCollection_ScrollChange );

      m_containingCollection = collection;

      if( m_virtualControl != null && m_containingCollection != null )
        m_containingCollection.ScrollChange += new EventHandler( ContainingCollection_ScrollChange );
    }

    internal void PropertyChanged( string propertyName )
    {
      SmartControl mParent = this.ParentSmartControl;
      // Outside design mode this does nothing. In the designer the whole parent control repaints.
      if( DesignMode && ( mParent != null ) )
        mParent.Invalidate();
    }

    #endregion

    #region Internal Methods for SmartControl

    internal bool AllowTabStopInternal( SmartItem selectedSmartItem, bool forward )
    {
      // An item that cannot be selected is never a tab stop, whatever AllowTabStop returns.
      return ( this.CanBeSelected && this.AllowTabStop( selectedSmartItem, forward ) );
    }

    internal void InvokeEnter()
    {
      this.CheckVirtualControlNeed();
      this.Invalidate();
    }

    internal void InvokeLeave()
    {
      this.CheckVirtualControlNeed();
      this.Invalidate();
    }
    #endregion

    /// <summary>
    /// Runs from every constructor, so the virtual members it calls (CreateVirtualControl,
    /// CreateDefaultLayout, DefaultFitHeightToLayout, DefaultFitWidthToLayout) execute before any
    /// derived constructor body. Overrides must not depend on fields the derived constructor sets.
    /// </summary>
    private void DoInitialize()
    {
      Type myType = this.GetType();
      // The drop-down form type is cached per runtime type in a static table. A cached null means
      // the type was checked and has no DropDownAttribute, which is why the ContainsKey test below
      // decides whether to look again rather than the null result.
      m_dropDownType = ( Type )DropDownTypes[myType];

      if( !DropDownTypes.ContainsKey( myType ) )
      {
        DropDownAttribute attr = ( DropDownAttribute )Attribute.GetCustomAttribute( myType, typeof( DropDownAttribute ) );

        if( attr != null )
          m_dropDownType = attr.Type;

        // The result is stored even when it is null, so each item type reads the attribute by
        // reflection only once.
        DropDownTypes[myType] = m_dropDownType;
      }

      // The child collection is created before the virtual control and the layout, so both can
      // reach Items while they are set up.
      m_smartItems = new SmartItemCollection( this );
      m_virtualControl = CreateVirtualControl();
      if( m_virtualControl != null )
        m_virtualControl.SetSmartItem( this );

      SmartLayout layout = CreateDefaultLayout();
      if( layout != null )
        m_smartItems.SetLayout( layout );

      // This overwrites the field initializers with the virtual defaults, so a subclass that
      // returns true starts with the flag set and does not serialize it.
      m_fitHeightToLayout = DefaultFitHeightToLayout;
      m_fitWidthToLayout = DefaultFitWidthToLayout;
    }

    #region Serialization

    bool ShouldSerializeItems()
    {
      // Items is always serialized once construction has created the collection.
      return ( m_smartItems != null );
    }
    #endregion //Serialization

    #region Event Handlers
    private void ContainingCollection_ScrollChange( object sender, EventArgs e )
    {
      // Reached only through the subscription made in SetItemsCollection, which requires a virtual
      // control.
      Trace.Assert( m_virtualControl != null );
      m_virtualControl.UpdateControlLocation();
    }

    #endregion //Event Handlers

    #region Fields
    Xceed.SmartUI.VirtualControls.VirtualControl m_virtualControl = null;
    private SmartControl m_subSmartControl = null;
    SmartItemCollection m_smartItems = null;

    Size m_idealSize = Size.Empty;
    SmartItemCollection m_containingCollection = null;
    Rectangle m_itemRectangle = Rectangle.Empty;
    #endregion //Fields

    #region FIELDS    

    #region Property Storage Fields
    Hashtable m_properties = null;
    #endregion

    #endregion //FIELDS      
  }
}
