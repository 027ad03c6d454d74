using System;

namespace Xceed.SmartUI.Attributes
{
  /// <summary>
  /// Gives a SmartItem type a drop-down: Type is the form (a DropDownForm) that shows the item's
  /// child items.
  /// </summary>
  [AttributeUsage( AttributeTargets.Class, Inherited = true, AllowMultiple = false )]
  public sealed class DropDownAttribute : Attribute
  {
    public DropDownAttribute( Type type )
    {
      m_type = type;
    }

    public Type Type
    {
      get { return m_type; }
    }

    /// <summary>
    /// Whether a mouse down on the parent control closes the open drop-down. Default true.
    /// </summary>
    public bool CloseDropDownOnParentMouseDown
    {
      get { return m_closeDropDownOnParentMouseDown; }
      set { m_closeDropDownOnParentMouseDown = value; }
    }

    /// <summary>
    /// Whether the drop-down stays open when the mouse moves to another item. Default false.
    /// </summary>
    public bool LockDropDown
    {
      get { return m_lockDropDown; }
      set { m_lockDropDown = value; }
    }

    private Type m_type = null;
    private bool m_closeDropDownOnParentMouseDown = true;
    private bool m_lockDropDown = false;
  }
}
