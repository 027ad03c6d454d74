using System;

namespace Xceed.SmartUI
{
  /// <summary>
  /// The control in a drop-down form: it shows the child items of the dropped-down item and
  /// shares the selection of that item's root control.
  /// </summary>
  internal class SubSmartControl : SmartControl
  {
    public SubSmartControl( SmartItem item )
      : base( item.Items )
    {
      m_item = item;
    }

    internal override SmartControl RootControl
    {
      get
      {
        SmartControl root = m_item.RootSmartControl;
        return ( root == null ) ? this : root;
      }
    }

    private SmartItem m_item = null;
  }
}
