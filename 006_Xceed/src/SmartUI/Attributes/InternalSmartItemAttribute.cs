using System;

namespace Xceed.SmartUI.Attributes
{
  /// <summary>
  /// Marks SmartItem types that the library adds by itself, such as scroll bar buttons. Internal
  /// items are never selected and raise no click on the SmartControl.
  /// </summary>
  [AttributeUsage( AttributeTargets.Class, Inherited = true, AllowMultiple = false )]
  internal sealed class InternalSmartItemAttribute : Attribute
  {
    public InternalSmartItemAttribute( bool isInternal )
    {
      m_isInternal = isInternal;
    }

    public bool IsInternal
    {
      get { return m_isInternal; }
    }

    private bool m_isInternal = false;
  }
}
