/*
 * Lets a SmartItem be drawn without a real Windows Forms control and creates one only while the
 * item is visible, not in design mode, focused or under the mouse, and selectable.
 * CheckControlNeed makes that decision on each call: it loads the control through the subclass's
 * CreateControl or unloads it, then invalidates the item. A loaded control is placed at the item's
 * bounds offset by the item's DisplayRectangle and is added to the parent SmartControl's Controls.
 * Unloading calls the RemoveControl hook, then removes and disposes the control. While the parent
 * is leaving, unloading waits for a 1 ms timer. SetSmartItem must come first, because positioning
 * reads the item.
 */
using System;
using System.Windows.Forms;
using System.Drawing;
using System.ComponentModel;

namespace Xceed.SmartUI.VirtualControls
{
  public abstract class VirtualControl
  {
	#region PUBLIC

	#region PROPERTIES

	#region Control (Public - Read Only)

	/// <summary>
    /// Gets the control associated to this VirtualControl
    /// </summary>
	[EditorBrowsable( EditorBrowsableState.Advanced )]
    public Control Control
    {
      get 
      {
        return m_control;
      }
    }

	#endregion Control

	#endregion

	#region CONSTRUCTORS

	protected VirtualControl()
	{
	}

	#endregion CONSTRUCTORS

	#region METHODS

	#region Virtual

	/// <summary>
	/// Creates the associated control.
	/// </summary>
	protected abstract Control CreateControl();

	/// <summary>
	/// Gives the chance to painting the associated VirtualControl.
	/// </summary>
	protected abstract void PaintControl( SmartItemPaint smartItemPaint );

	#endregion Virtual

	#endregion METHODS

	#endregion PUBLIC

	#region PROTECTED

	#region PROPERTIES

	#region Bounds

	/// <summary>
	/// Gets current SmartItem Bounds
	/// </summary>
	protected Rectangle Bounds
	{
		get
		{
			return m_bounds;
		}
	}

	#endregion Bounds

	#region SmartItem

	/// <summary>
	/// Gets the associated SmartItem.
	/// </summary>
	protected SmartItem SmartItem
	{
		get
		{
			return m_smartItem;
		}
	}

	#endregion SmartItem

	#endregion PROPERTIES

	#region METHODS

	protected virtual void RemoveControl()
	{
	}

	#endregion METHODS

	#endregion PROTECTED

	#region Private

	private System.Windows.Forms.Timer m_timerLeave;

    #endregion Private

	#region INTERNAL

	#region PROPERTIES

	#region IsVirtual

	internal bool IsVirtual
	{
		get
		{
			// True while no real control exists, so the item is only painted through PaintControl.
			return ( m_control == null );
		}
	}

	#endregion IsVirtual

	#endregion PROPERTIES

	#region METHODS

	internal void SetSmartItem( SmartItem associatedSmartItem )
	{
		// Unsubscribing from the previous item keeps its font changes from reaching this control.
		if( m_smartItem != null )
		{
			m_smartItem.FontChanged -= new EventHandler( this.SmartItem_FontChanged );
		}

		m_smartItem = associatedSmartItem;

		if( m_smartItem != null )
		{
			m_smartItem.FontChanged += new System.EventHandler( this.SmartItem_FontChanged );
		}
	}

	/// <summary>
    /// Sets the Bounds.
    /// </summary>
    internal void SetBounds( Rectangle value )
    {
      m_bounds = value;

      if( m_control != null )
      {
        // Bounds are relative to the item's display rectangle: a bounds X of 5 with
        // DisplayRectangle.X 100 gives Location.X 105.
        m_control.Location = new Point( m_bounds.X + m_smartItem.DisplayRectangle.X, 
          m_bounds.Y + m_smartItem.DisplayRectangle.Y );
        m_control.Size = new Size( m_bounds.Width, m_bounds.Height );
      }
    }

    /// <summary>
    /// Updates control Location.
    /// </summary>
    internal void UpdateControlLocation()
	{
		if( m_control != null )
		{
			m_control.Location = new Point( m_bounds.X + m_smartItem.DisplayRectangle.X, 
				m_bounds.Y + m_smartItem.DisplayRectangle.Y );
		}
	}

	#endregion METHODS

	#region EVENTS

	#region Handlers

	#region SmartItem

	internal void OnSmartItemBoundsChanged( SmartItemEventArgs e )
	{
		if( m_control != null )
		{
			m_control.Location = new Point( m_bounds.X + m_smartItem.DisplayRectangle.X, 
				m_bounds.Y + m_smartItem.DisplayRectangle.Y );
			m_control.Size = new Size( m_bounds.Width, m_bounds.Height );
		}
	}

	#endregion SmartItem

	#endregion Handlers

	#endregion EVENTS

	/// <summary>
	/// Safe to call repeatedly: a control is created only when none exists, and it is removed only
	/// when one exists and the conditions fail.
	/// </summary>
	internal void CheckControlNeed()
	{
		//friend only inside of SmartControl !
		if( m_smartItem == null || m_smartItem.ParentSmartControl == null )
			return;

		//check if needed to be loaded
		if( m_smartItem.IsVisible && !m_smartItem.IsDesignMode )
		{
			if( m_smartItem.Focused || m_smartItem.HasMouseOver )
			{
				// An item that is focused or hovered but cannot be selected falls through and has
				// its control unloaded.
				if( m_smartItem.CanBeSelected )
				{
					if( m_control == null )
					{
						this.LoadControl();
						m_smartItem.Invalidate();
					}

					//pass focus to control
					if( m_smartItem.Focused && m_control != null && m_control.CanFocus && !m_smartItem.ParentSmartControl.FocusSetByCode )
					{
						m_control.Focus();
					}

					return;
				}
			}
		}

		//otherwise...
		if( m_control != null )
		{
			this.UnloadControl();
			m_smartItem.Invalidate();
		}
	}

	private void TimerLeave_Tick( object sender, EventArgs e )
	{
		// The timer is a one-shot: it is stopped and disposed before the check runs again.
		m_timerLeave.Enabled = false;
		m_timerLeave.Dispose();
		m_timerLeave = null;

		this.CheckControlNeed();
	}

	private void UnloadControl()
	{
		if( m_control != null )
		{
			// During leave processing, removal is postponed with a timer, and only one timer
			// exists at a time, so repeated calls don't stack timers.
			if( m_smartItem.ParentSmartControl.WhileLeaving )
			{
				if( m_timerLeave == null )
				{
					m_timerLeave = new Timer();
					m_timerLeave.Interval = 1;
					m_timerLeave.Enabled = true;
					m_timerLeave.Tick += new EventHandler( TimerLeave_Tick );
				}
				return;
			}

			// RemoveControl runs while Control is still set, so an override can still reach the
			// control before it goes away.
			this.RemoveControl();

			if( m_control != null )
			{
				Control theControl = m_control;
				// The field is cleared before the control is hidden and removed, so any code
				// reached during those steps already sees the item as virtual.
				m_control = null;
				theControl.Visible = false;

				m_smartItem.ParentSmartControl.Controls.Remove( theControl );
				theControl.Dispose();
			}
		}
	}

	/// <summary>
	/// Forwards the paint to the subclass's PaintControl.
	/// </summary>
	internal void InvokeDrawVirtualControl( SmartItemPaintEventArgs e )
	{
		this.PaintControl( e.SmartPaint );
	}

	#endregion INTERNAL

	#region Members

	private Control m_control = null;
	private SmartItem m_smartItem = null;
    private Rectangle m_bounds = Rectangle.Empty;

    #endregion Members

	#region Handlers

	private void LoadControl()
	{
		if( m_control == null && !m_smartItem.IsDesignMode )
		{
			m_control = this.CreateControl();

			if( m_control != null )
			{
				m_control.Location = new Point( m_bounds.X + m_smartItem.DisplayRectangle.X, 
					m_bounds.Y + m_smartItem.DisplayRectangle.Y );
				m_control.Size = new Size( m_bounds.Width, m_bounds.Height );
				m_control.Font = m_smartItem.Font;
				// TabStop is false so the temporary control is not reached by tabbing.
				m_control.TabStop = false;

				m_smartItem.ParentSmartControl.Controls.Add( m_control );
				m_control.Visible = true;
			}
		}
	}

	#region SmartItem

	/// <summary>
	/// Keeps a loaded control's font in step with the item.
	/// </summary>
	private void SmartItem_FontChanged(object sender, System.EventArgs e)
	{
		if( m_control != null )
			m_control.Font = m_smartItem.Font;
	}

	#endregion SmartItem

	#endregion Handlers
  }
}
