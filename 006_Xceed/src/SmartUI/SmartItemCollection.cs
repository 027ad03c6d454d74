using System;
using System.Collections;
using System.Drawing;
using System.Windows.Forms;
using Xceed.SmartUI.ScrollBars;
using Xceed.SmartUI.UIStyle;

namespace Xceed.SmartUI
{
  /// <summary>
  /// The child items of a SmartItem, or the root items of a SmartControl. Also holds their layout,
  /// their keys, their scroll offset and the item whose drop-down is open.
  /// </summary>
  public class SmartItemCollection : IEnumerable
  {
    #region Constructors

    public SmartItemCollection( SmartItem parentItem )
    {
      m_parentItem = parentItem;
    }

    #endregion

    #region List

    public int Count
    {
      get { return m_items.Count; }
    }

    public SmartItem this[ int index ]
    {
      get { return (SmartItem)m_items[ index ]; }
    }

    public IEnumerator GetEnumerator()
    {
      return m_items.GetEnumerator();
    }

    /// <summary>
    /// The backing list. Changing it directly bypasses indexes, keys and layout.
    /// </summary>
    public ArrayList InternalSmartItems
    {
      get { return m_items; }
    }

    /// <summary>
    /// Adds an item at the end (or at its sorted place) and returns its index. A duplicate Key
    /// throws ArgumentException and leaves the collection unchanged.
    /// </summary>
    public int Add( SmartItem item )
    {
      item.SetItemsCollection( this );
      item.SetIndex( m_items.Count );

      if( item.Key.Length > 0 )
      {
        try
        {
          this.AddKey( item.Key, item );
        }
        catch
        {
          item.SetItemsCollection( null );
          throw;
        }
      }

      m_items.Add( item );
      item.InvokeAddedToCollection();
      item.CalculateIdealSize();

      if( m_sorted )
        this.Sort();
      else if( m_layout != null )
        m_layout.Refresh();

      return item.Index;
    }

    public void Remove( SmartItem item )
    {
      if( item.ContainingCollection == this )
        this.RemoveAt( item.Index );
    }

    /// <summary>
    /// The item stops being selected, hovered, pressed or dropped down, leaves the list, is told
    /// while still attached, then is detached.
    /// </summary>
    public void RemoveAt( int index )
    {
      SmartItem item = this[ index ];
      SmartControl control = this.SmartControl;

      if( m_droppedDownItem == item )
        this.DroppedDownItem = null;

      if( control != null )
        control.ReleaseItem( item );

      m_items.RemoveAt( index );
      if( item.Key.Length > 0 )
        this.RemoveKey( item.Key );

      this.UpdateIndexes();
      item.InvokeRemovedFromCollection();
      item.SetItemsCollection( null );

      if( m_layout != null )
        m_layout.Refresh();
    }

    #endregion

    #region Owners

    /// <summary>
    /// The control showing these items: the one set explicitly (a control's root items, or the
    /// items of an open drop-down), otherwise the parent item's control.
    /// </summary>
    public SmartControl SmartControl
    {
      get
      {
        if( m_associatedCollection != null )
          return m_associatedCollection.SmartControl;

        if( m_smartControl != null )
          return m_smartControl;

        return ( m_parentItem == null ) ? null : m_parentItem.ParentSmartControl;
      }
      set { m_smartControl = value; }
    }

    public SmartItem ParentItem
    {
      get { return m_parentItem; }
    }

    public bool IsRootCollection
    {
      get { return ( m_parentItem == null ) && ( m_associatedCollection == null ); }
    }

    /// <summary>
    /// True for a control's root items and for the items of any item with a drop-down, open or
    /// not: those are shown at the top of a control.
    /// </summary>
    public bool IsFirstLevelCollection
    {
      get { return ( m_parentItem == null ) || m_parentItem.HasDropDown; }
    }

    /// <summary>
    /// For a scroll bar's items, the collection the scroll bar scrolls; otherwise null.
    /// </summary>
    internal SmartItemCollection AssociatedCollection
    {
      get { return m_associatedCollection; }
    }

    internal SmartItemCollection VerticalScrollBar
    {
      get { return m_verticalScrollBar; }
    }

    #endregion

    #region Layout

    public SmartLayout Layout
    {
      get { return m_layout; }
    }

    public void SetLayout( SmartLayout layout )
    {
      if( m_layout != null )
        m_layout.SetSmartItemCollection( null );

      m_layout = layout;

      if( m_layout != null )
      {
        m_layout.SetSmartItemCollection( this );
        m_layout.Refresh();
      }
    }

    public void Refresh()
    {
      this.Refresh( false );
    }

    /// <summary>
    /// Lays the items out again and repaints them; with recalculateSizes, every item and child
    /// item measures itself first.
    /// </summary>
    public void Refresh( bool recalculateSizes )
    {
      if( recalculateSizes )
      {
        foreach( SmartItem item in m_items )
        {
          item.CalculateIdealSize();
          item.Items.Refresh( true );
        }
      }

      SmartControl control = this.SmartControl;
      if( m_layout != null )
        m_layout.Refresh();
      else if( control != null )
        control.Invalidate();
    }

    #endregion

    #region Order

    /// <summary>
    /// When set, the items are kept ordered by Text, and setting an item's Index throws.
    /// </summary>
    public bool Sorted
    {
      get { return m_sorted; }
      set
      {
        if( m_sorted != value )
        {
          m_sorted = value;
          if( m_sorted )
            this.Sort();
        }
      }
    }

    /// <summary>
    /// Orders the items by Text; items with equal Text keep their order.
    /// </summary>
    public void Sort()
    {
      m_items.Sort( new TextComparer() );
      this.UpdateIndexes();

      if( m_layout != null )
        m_layout.Refresh();
    }

    internal void ChangeItemIndex( int oldIndex, int newIndex )
    {
      object item = m_items[ oldIndex ];
      m_items.RemoveAt( oldIndex );
      m_items.Insert( newIndex, item );
      this.UpdateIndexes();

      if( m_layout != null )
        m_layout.Refresh();
    }

    private void UpdateIndexes()
    {
      for( int i = 0; i < m_items.Count; i++ )
        this[ i ].SetIndex( i );
    }

    private class TextComparer : IComparer
    {
      public int Compare( object x, object y )
      {
        SmartItem first = (SmartItem)x;
        SmartItem second = (SmartItem)y;
        int result = string.Compare( first.Text, second.Text, StringComparison.CurrentCulture );

        // Index still holds the previous order, which makes the sort stable.
        return ( result != 0 ) ? result : first.Index.CompareTo( second.Index );
      }
    }

    #endregion

    #region Keys

    public bool Contains( string key )
    {
      return m_keys.ContainsKey( key );
    }

    internal void AddKey( string key, SmartItem item )
    {
      if( m_keys.ContainsKey( key ) )
        throw new ArgumentException( "A SmartItem with Key '" + key + "' already exists in the collection.", "key" );

      m_keys.Add( key, item );
    }

    internal void RemoveKey( string key )
    {
      m_keys.Remove( key );
    }

    #endregion

    #region Geometry

    /// <summary>
    /// Space between the collection's bounds and its items.
    /// </summary>
    public Margins Margins
    {
      get { return m_margins; }
      set
      {
        m_margins = value;
        if( m_layout != null )
          m_layout.Refresh();
      }
    }

    /// <summary>
    /// The collection's area: the client area of its control, the strip of a scroll bar, or the
    /// bounds of the parent item (in the coordinates of that item's collection).
    /// </summary>
    public Rectangle Bounds
    {
      get
      {
        if( m_associatedCollection != null )
        {
          Rectangle scrolled = m_associatedCollection.Bounds;
          int width = SystemInformation.VerticalScrollBarWidth;
          return new Rectangle( scrolled.Right - width, scrolled.Top, width, scrolled.Height );
        }

        if( m_smartControl != null )
          return m_smartControl.ClientRectangle;

        if( m_parentItem != null )
          return m_parentItem.Bounds;

        return Rectangle.Empty;
      }
    }

    /// <summary>
    /// Bounds less the margins and the vertical scroll bar, never negative.
    /// </summary>
    public Size SizeAvailableForDrawingItems
    {
      get
      {
        Size size = this.Bounds.Size;
        size.Width -= m_margins.LeftPlusRight;
        size.Height -= m_margins.TopPlusBottom;

        if( this.VerticalScrollBarShown )
          size.Width -= SystemInformation.VerticalScrollBarWidth;

        return new Size( Math.Max( 0, size.Width ), Math.Max( 0, size.Height ) );
      }
    }

    /// <summary>
    /// Adding this to a layout rectangle gives control client coordinates: the collection's
    /// position plus the top-left margins, less the scroll offset.
    /// </summary>
    public Point AbsoluteOffset
    {
      get
      {
        Point location;

        if( m_associatedCollection != null || m_smartControl != null || m_parentItem == null )
          location = this.Bounds.Location;
        else
          location = m_parentItem.DisplayRectangle.Location;

        return new Point( location.X + m_margins.Left - m_offsetScrollBars.X, location.Y + m_margins.Top - m_offsetScrollBars.Y );
      }
    }

    /// <summary>
    /// How far the items are scrolled. Values are clamped between zero and the part of the items
    /// that does not fit; a change raises ScrollChange and repaints.
    /// </summary>
    public Point OffsetScrollBars
    {
      get { return m_offsetScrollBars; }
      set
      {
        Point offset = Point.Empty;

        if( m_layout != null )
        {
          Size needed = m_layout.SizeNeededForDrawingSmartItems;
          Size available = this.SizeAvailableForDrawingItems;
          offset.X = Math.Max( 0, Math.Min( value.X, needed.Width - available.Width ) );
          offset.Y = Math.Max( 0, Math.Min( value.Y, needed.Height - available.Height ) );
        }

        if( offset != m_offsetScrollBars )
        {
          m_offsetScrollBars = offset;

          if( ScrollChange != null )
            ScrollChange( this, EventArgs.Empty );

          if( m_verticalScrollBar != null )
            m_verticalScrollBar.Layout.InvokeLayout();

          SmartControl control = this.SmartControl;
          if( control != null )
            control.Invalidate();
        }
      }
    }

    public event EventHandler ScrollChange;

    /// <summary>
    /// Items are laid out top to bottom and only scroll vertically.
    /// </summary>
    public bool HorizontalScrollBarShown
    {
      get { return false; }
    }

    public bool VerticalScrollBarShown
    {
      get { return m_verticalScrollBarShown; }
    }

    /// <summary>
    /// Called after each layout. A control's own items show a vertical scroll bar while they are
    /// higher than the control; returns true when that changed the width left for them.
    /// </summary>
    internal bool UpdateScrollBars()
    {
      if( m_smartControl == null || m_associatedCollection != null )
        return false;

      bool shown = m_layout.SizeNeededForDrawingSmartItems.Height > this.Bounds.Height - m_margins.TopPlusBottom;
      bool changed = ( shown != m_verticalScrollBarShown );
      m_verticalScrollBarShown = shown;

      if( shown && m_verticalScrollBar == null )
      {
        m_verticalScrollBar = new SmartItemCollection( null );
        m_verticalScrollBar.m_associatedCollection = this;
        m_verticalScrollBar.SetLayout( new VerticalScrollBarLayout() );
        m_verticalScrollBar.Add( new ScrollBars.Button( ScrollButtonType.UpScrollButton, this ) );
        m_verticalScrollBar.Add( new ScrollBars.Button( ScrollButtonType.DownScrollButton, this ) );
        m_verticalScrollBar.Add( new Thumb( ScrollButtonType.VerticalScrollButton, this ) );
      }

      // Re-clamps the offset when the items got smaller.
      this.OffsetScrollBars = m_offsetScrollBars;

      if( shown )
        m_verticalScrollBar.Layout.InvokeLayout();

      return changed;
    }

    #endregion

    #region Drop-down

    /// <summary>
    /// The item whose drop-down is open. Setting an item opens its drop-down below it; setting
    /// null closes the open one.
    /// </summary>
    public SmartItem DroppedDownItem
    {
      get { return m_droppedDownItem; }
      set
      {
        if( m_droppedDownItem == value )
          return;

        SmartControl control = this.SmartControl;

        if( m_droppedDownItem != null )
        {
          SmartItem closedItem = m_droppedDownItem;
          m_droppedDownItem = null;

          if( control != null )
            control.CloseDropDownForm();

          closedItem.Items.SmartControl = null;
          closedItem.ClearSubSmartControl();
          closedItem.InvokeDropDownClosed();
          closedItem.Invalidate();
        }

        if( value != null && control != null )
        {
          m_droppedDownItem = value;
          value.InvokeOpeningDropDown();

          Rectangle bounds = control.RectangleToScreen( value.DisplayRectangle );
          control.DoDropDown( value, new Rectangle( bounds.Left, bounds.Bottom, bounds.Width, 0 ) );
          value.Invalidate();
        }
      }
    }

    #endregion

    #region Design mode

    internal bool SmartDesignMode
    {
      get { return m_smartDesignMode; }
      set
      {
        if( m_smartDesignMode != value )
        {
          m_smartDesignMode = value;
          if( m_layout != null )
            m_layout.Refresh();
        }
      }
    }

    #endregion

    #region Painting and keys

    /// <summary>
    /// Fills the area behind the items with the control's BackColor.
    /// </summary>
    public void PaintItemsBackground( SmartPaintEventArgs e )
    {
      SmartControl control = this.SmartControl;
      if( control != null )
        e.SmartPaint.FillRectangle( control.BackColor, e.Bounds );
    }

    /// <summary>
    /// Alt plus a letter gives the first shown, enabled item (child items included) with that
    /// mnemonic its mnemonic action. Returns true when an item took the key.
    /// </summary>
    internal bool OnShortcut( Keys key )
    {
      if( ( key & Keys.Modifiers ) != Keys.Alt )
        return false;

      char letter = char.ToUpperInvariant( (char)( key & Keys.KeyCode ) );

      foreach( SmartItem item in m_items )
      {
        if( !item.IsVisible )
          continue;

        if( item.IsEnabled && item.UseMnemonic && item.GetMnemonics().ToUpperInvariant().IndexOf( letter ) >= 0 )
        {
          item.InvokeMnemonic();
          return true;
        }

        if( item.Items.OnShortcut( key ) )
          return true;
      }

      return false;
    }

    #endregion

    #region Fields

    private ArrayList m_items = new ArrayList();
    private Hashtable m_keys = new Hashtable();
    private SmartItem m_parentItem = null;
    private SmartControl m_smartControl = null;
    private SmartLayout m_layout = null;
    private bool m_sorted = false;
    private SmartItem m_droppedDownItem = null;
    private bool m_smartDesignMode = false;
    private Margins m_margins = Margins.Empty;
    private Point m_offsetScrollBars = Point.Empty;
    private bool m_verticalScrollBarShown = false;
    private SmartItemCollection m_associatedCollection = null;
    private SmartItemCollection m_verticalScrollBar = null;

    #endregion
  }
}
