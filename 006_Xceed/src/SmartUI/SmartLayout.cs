using System;
using System.Drawing;

namespace Xceed.SmartUI
{
  /// <summary>
  /// Places the items of a SmartItemCollection. Subclasses implement Layout, which calls
  /// SetSmartItemBounds for each item; coordinates are relative to the collection's drawing area.
  /// </summary>
  public abstract class SmartLayout
  {
    protected SmartLayout()
    {
    }

    #region Public Members

    public Rectangle GetBoundsForSmartItem( int index )
    {
      if( m_smartItems == null || index < 0 || index >= m_smartItems.InternalSmartItems.Count )
        return Rectangle.Empty;

      return ( (SmartItem)m_smartItems.InternalSmartItems[ index ] ).InternalRectangleForStorage;
    }

    /// <summary>
    /// The size that holds every visible item: the largest right and bottom edges.
    /// </summary>
    public Size SizeNeededForDrawingSmartItems
    {
      get
      {
        Size size = Size.Empty;

        if( m_smartItems != null )
        {
          foreach( SmartItem item in m_smartItems )
          {
            if( !item.IsVisible )
              continue;

            Rectangle bounds = item.InternalRectangleForStorage;
            size.Width = Math.Max( size.Width, bounds.Right );
            size.Height = Math.Max( size.Height, bounds.Bottom );
          }
        }

        return size;
      }
    }

    /// <summary>
    /// Lays the items out again and repaints the collection.
    /// </summary>
    public void Refresh()
    {
      this.InvokeLayout();

      SmartControl control = ( m_smartItems == null ) ? null : m_smartItems.SmartControl;
      if( control != null )
        control.Invalidate();
    }

    /// <summary>
    /// Lays the items out, unless the control's updates are suspended: ResumeUpdate lays them out
    /// then. Calls made while the layout runs are ignored.
    /// </summary>
    public void InvokeLayout()
    {
      if( m_smartItems == null || m_inLayout )
        return;

      SmartControl control = m_smartItems.SmartControl;
      if( control != null && control.IsUpdateSuspended )
        return;

      m_inLayout = true;
      try
      {
        this.Layout();

        // A scroll bar that appears or goes changes the width left for the items.
        if( m_smartItems.UpdateScrollBars() )
          this.Layout();
      }
      finally
      {
        m_inLayout = false;
      }
    }

    public virtual void ShowSmartItem( SmartItem item )
    {
      this.Refresh();
    }

    public virtual void HideSmartItem( SmartItem item )
    {
      this.Refresh();
    }

    #endregion

    #region Protected Members

    protected abstract void Layout();

    protected SmartItemCollection SmartItems
    {
      get { return m_smartItems; }
    }

    protected Size ContainerSize
    {
      get
      {
        if( m_smartItems == null )
          return Size.Empty;

        return m_smartItems.SizeAvailableForDrawingItems;
      }
    }

    /// <summary>
    /// Stores an item's bounds; BoundsChanged is raised only on a change. A child collection shown
    /// inside the item is laid out again for its new size.
    /// </summary>
    protected void SetSmartItemBounds( SmartItem item, Rectangle bounds )
    {
      if( item.InternalRectangleForStorage == bounds )
        return;

      item.InternalRectangleForStorage = bounds;
      item.InvokeBoundsChanged();

      if( !item.HasDropDown && item.Items.Layout != null )
        item.Items.Layout.InvokeLayout();
    }

    #endregion

    internal void SetSmartItemCollection( SmartItemCollection smartItems )
    {
      m_smartItems = smartItems;
    }

    private SmartItemCollection m_smartItems = null;
    private bool m_inLayout = false;
  }
}
