using System;
using System.Drawing;

namespace Xceed.SmartUI
{
  /// <summary>
  /// Represents the method that will handle the Paint event of a SmartItem.
  /// </summary>
  public delegate void SmartItemPaintEventHandler( object sender, SmartItemPaintEventArgs e );

  /// <summary>
  /// Represents the method that will handle the Click event of a SmartItem.
  /// </summary>
  public delegate void SmartItemClickEventHandler( object sender, SmartItemClickEventArgs e );

  /// <summary>
  /// Provides data for events that concern one SmartItem.
  /// </summary>
  public class SmartItemEventArgs : EventArgs
  {
    public SmartItemEventArgs( SmartItem item )
    {
      m_item = item;
    }

    public SmartItem Item
    {
      get { return m_item; }
    }

    SmartItem m_item = null;
  }

  /// <summary>
  /// Provides data for the Click events: the item clicked and what clicked it.
  /// </summary>
  public class SmartItemClickEventArgs : SmartItemEventArgs
  {
    public SmartItemClickEventArgs( SmartItem item, ClickSource clickSource )
      : base( item )
    {
      m_clickSource = clickSource;
    }

    public ClickSource ClickSource
    {
      get { return m_clickSource; }
    }

    ClickSource m_clickSource = ClickSource.Code;
  }

  /// <summary>
  /// Provides data for painting one SmartItem. Bounds starts at 0,0: the SmartPaint draws in the
  /// item's own coordinates.
  /// </summary>
  public class SmartItemPaintEventArgs : SmartPaintEventArgs
  {
    public SmartItemPaintEventArgs( SmartItemPaint smartPaint, Rectangle bounds )
      : base( smartPaint, bounds )
    {
    }
  }

  /// <summary>
  /// Provides data for painting an area of a SmartControl, such as the background of a collection
  /// of items. Bounds is in the coordinates of the SmartPaint.
  /// </summary>
  public class SmartPaintEventArgs : EventArgs
  {
    public SmartPaintEventArgs( SmartItemPaint smartPaint, Rectangle bounds )
    {
      m_smartPaint = smartPaint;
      m_bounds = bounds;
    }

    public SmartItemPaint SmartPaint
    {
      get { return m_smartPaint; }
    }

    public Rectangle Bounds
    {
      get { return m_bounds; }
    }

    SmartItemPaint m_smartPaint = null;
    Rectangle m_bounds = Rectangle.Empty;
  }
}
