/*
 * Exposes a SmartItem to accessibility clients by forwarding name, description and default action
 * to the item, with a click as the default action. Help text and help topic both come from query
 * arguments that the item fills in.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Xceed.SmartUI
{
  /// <summary>
  /// Exposes a SmartItem to accessibility clients.
  /// </summary>
  public class SmartItemAccessibleObject : AccessibleObject
  {
    public SmartItemAccessibleObject( SmartItem item )
    {
      m_item = item;
    }

    public override string Name
    {
      get { return m_item.AccessibleName; }
      set { m_item.AccessibleName = value; }
    }

    public override string Description
    {
      get { return m_item.AccessibleDescription; }
    }

    public override string DefaultAction
    {
      get { return m_item.AccessibleDefaultActionDescription; }
    }

    /// <summary>
    /// The item's displayed area in screen coordinates; empty while the item is not shown.
    /// </summary>
    public override Rectangle Bounds
    {
      get
      {
        SmartControl parentControl = m_item.ParentSmartControl;
        Rectangle rect = m_item.DisplayRectangle;

        // With no control or an empty display rectangle, the item is not shown, so empty bounds
        // are returned.
        if( parentControl == null || rect.IsEmpty )
          return Rectangle.Empty;

        return parentControl.RectangleToScreen( rect );
      }
    }

    public override void DoDefaultAction()
    {
      m_item.DoClick();
    }

    public override string Help
    {
      get { return this.QueryHelp().HelpString; }
    }

    public override int GetHelpTopic( out string fileName )
    {
      QueryAccessibilityHelpEventArgs e = this.QueryHelp();
      int topic;

      fileName = e.HelpNamespace;
      // A HelpKeyword that is not an integer, such as "abc" or null, gives -1, while fileName
      // still carries HelpNamespace.
      if( !int.TryParse( e.HelpKeyword, out topic ) )
        topic = -1;

      return topic;
    }

    /// <summary>
    /// Each call makes fresh arguments, so Help and GetHelpTopic each get the item's current
    /// answer.
    /// </summary>
    private QueryAccessibilityHelpEventArgs QueryHelp()
    {
      QueryAccessibilityHelpEventArgs e = new QueryAccessibilityHelpEventArgs();
      m_item.OnQueryAccessibilityHelp( e );
      return e;
    }

    private SmartItem m_item = null;
  }
}
