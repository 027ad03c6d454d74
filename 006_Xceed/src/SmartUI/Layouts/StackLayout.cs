using System;
using System.Drawing;

namespace Xceed.SmartUI.Layouts
{
  /// <summary>
  /// Default layout: visible items one under the other at their ideal size, or as wide (high) as
  /// the container when FitWidthToLayout (FitHeightToLayout) is set. Hidden items get no bounds.
  /// </summary>
  internal class StackLayout : SmartLayout
  {
    protected override void Layout()
    {
      int top = 0;

      foreach( SmartItem item in this.SmartItems )
      {
        if( !item.IsVisible )
        {
          this.SetSmartItemBounds( item, Rectangle.Empty );
          continue;
        }

        Size size = item.IdealSize;
        if( item.FitWidthToLayout )
          size.Width = this.ContainerSize.Width;
        if( item.FitHeightToLayout )
          size.Height = this.ContainerSize.Height;

        this.SetSmartItemBounds( item, new Rectangle( new Point( 0, top ), size ) );
        top += size.Height;
      }
    }
  }
}
