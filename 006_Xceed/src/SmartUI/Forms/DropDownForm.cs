using System;
using System.Drawing;
using System.Windows.Forms;

namespace Xceed.SmartUI.Forms
{
  /// <summary>
  /// Borderless form that shows the child items of a dropped-down SmartItem in a SmartControl.
  /// </summary>
  public class DropDownForm : Form
  {
    public DropDownForm()
    {
      this.FormBorderStyle = FormBorderStyle.None;
      this.ShowInTaskbar = false;
      this.StartPosition = FormStartPosition.Manual;
      this.ControlBox = false;
      this.TopMost = true;
    }

    /// <summary>
    /// The SmartControl hosted by the form; null until DoDropDown gives it one.
    /// </summary>
    public SmartControl SmartControl
    {
      get { return m_smartControl; }
    }

    /// <summary>
    /// The form is shown without taking the focus from the form of the parent control.
    /// </summary>
    protected override bool ShowWithoutActivation
    {
      get { return true; }
    }

    internal void SetSmartControl( SmartControl smartControl )
    {
      m_smartControl = smartControl;
      smartControl.Dock = DockStyle.Fill;
      this.Controls.Add( smartControl );
    }

    private SmartControl m_smartControl = null;
  }
}
