/*
 * Routes keystrokes to every registered SmartControl through one keyboard hook created with no
 * owner. Controls are kept as weak references: Register skips a control already present, and
 * Unregister also drops entries whose target was collected, then returns how many remain. Hook
 * adds the current modifier keys to each key and offers it to live controls outside
 * SmartDesignMode whose form is the active form or its active MDI child. It tries the key first as
 * a shortcut, then passes it to the innermost open drop-down. Returning true consumes the key;
 * otherwise the base hook runs.
 */
using System;
using System.Collections;
using Xceed.SmartUI;
using Xceed.SmartUI.Forms;
using System.Windows.Forms;

namespace Xceed.SmartUI.Win32
{
	// SingletonKeyboardHook -----------------------------------------------
	internal class SingletonKeyboardHook : Win32Hook
	{
		public SingletonKeyboardHook(): base(null)
		{
			this.SetHook( HookType.Keyboard );
		}

		public void Register( SmartControl control )
		{
			foreach( WeakReference weakControl in m_weakRefControls )
			{
				if( weakControl.Target == control )
					return;
			}

			m_weakRefControls.Add( new WeakReference(control) );
		}

		public int Unregister( SmartControl control )
		{
			WeakReference wControl = null;
			// Walks backwards so RemoveAt does not shift entries still to be checked.
			for( int index = m_weakRefControls.Count - 1; index >= 0; --index )
			{
				wControl = (WeakReference) m_weakRefControls[index];

				if( (wControl.Target == null) || (wControl.Target == control) )
					m_weakRefControls.RemoveAt( index );
			}

			return m_weakRefControls.Count;
		}

		protected override bool Hook( int code, IntPtr wparam, IntPtr lparam )
		{
			Form wformActive = null;
			Form wformForControl = null;

			// Get the active form...
			wformActive = Form.ActiveForm;

			SmartControl control = null;
			foreach( WeakReference wcontrol in m_weakRefControls )
			{
				control = wcontrol.Target as SmartControl;
				if( control != null )
				{
					wformForControl = control.FindForm();
					if( control.SmartDesignMode == false )
					{
						if( (wformActive == wformForControl) || 
							((wformActive != null) && (wformActive.ActiveMdiChild == wformForControl)) )
						{
							// And add modifier keys
							Keys key = (Keys) ((int) wparam | (int) Control.ModifierKeys);

							// A positive lparam means the key's transition bit is clear, which
							// marks a key down; shortcuts are matched only then.
							if( (((int)lparam) > 0) && control.Items.OnShortcut( key ) )
								return true;

							if( control.DropDownForm != null )
							{
								if( ((int)lparam) > 0 )
								{
									if( HandleDropDownWMKeyDown( control.DropDownForm, key ) == false )
										continue;

									return true;
								}
								else if( HandleDropDownWMKeyUp( control.DropDownForm, key ) )
									return true;
							}
						}
					}
				}
			}

			return base.Hook( code, wparam, lparam );
		}

		private bool HandleDropDownWMKeyDown( DropDownForm form, Keys key )
		{
			// Key event always go to the last DropDownForm or Control that has focus
			DropDownForm target = form.SmartControl.DropDownForm;
			// Follows nested drop-downs to the last one: if the control opens A and A's control
			// opens B, which opens nothing, B gets the key.
			while( target != null )
			{
				form = target;
				target = form.SmartControl.DropDownForm;
			}

			if( form.SmartControl != null )
			{
				KeyEventArgs ev = new KeyEventArgs( key );
				form.SmartControl.InvokeKeyDown( ev );
			}

			// Always true, so a key reaching an open drop-down is consumed.
			return true;
		}

		private bool HandleDropDownWMKeyUp( DropDownForm form, Keys key )
		{
			// Key event always go to the last DropDownForm or Control that has focus
			DropDownForm target = form.SmartControl.DropDownForm;
			while( target != null )
			{
				form = target;
				target = form.SmartControl.DropDownForm;
			}

			if( form.SmartControl != null )
			{
				KeyEventArgs ev = new KeyEventArgs( key );
				form.SmartControl.InvokeKeyUp( ev );
			}

			return true;
		}

		// Registered controls, held through weak references
		private ArrayList m_weakRefControls = new ArrayList();
	}
}
