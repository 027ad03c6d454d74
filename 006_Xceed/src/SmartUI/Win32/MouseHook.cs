/*
 * Closes the owning control's open drop-down item when a mouse button is pressed outside it. Hook
 * decodes the hook data and finds the parent of the window under the mouse. It clears
 * Owner.Items.DroppedDownItem only for presses that are neither on the owner's own window nor in a
 * window whose parent FindDropDownForm matches. Every message then goes on to the base
 * Win32Hook.Hook.
 */
using System;
using System.Runtime.InteropServices;
using Xceed.SmartUI;
using Xceed.SmartUI.Forms;
using System.Windows.Forms;

namespace Xceed.SmartUI.Win32
{
	internal class MouseHook: Win32Hook
	{
		public MouseHook( SmartControl owner ) : base( owner )
		{
			this.SetHook( HookType.Mouse );
		}

		#region Win32 STRUCT definitions
		internal struct POINT 
		{ 
			public int x; 
			public int y; 
		} 

		internal struct MOUSEHOOKSTRUCT 
		{
			public POINT pt; 
			public IntPtr hwnd; 
			public uint wHitTestCode; 
			public ulong dwExtraInfo; 
		} 
		#endregion

		#region Win32 CONST definitions
		private const int WM_MOUSEMOVE			= 0x0200;
		private const int WM_LBUTTONDOWN		= 0x0201;
		private const int WM_RBUTTONDOWN		= 0x0204;
		private const int WM_MBUTTONDOWN		= 0x0207;
		private const int WM_NCMOUSEMOVE		= 0x00A0;
		private const int WM_NCLBUTTONDOWN		= 0x00A1;
		private const int WM_NCRBUTTONDOWN		= 0x00A4;
		private const int WM_NCMBUTTONDOWN		= 0x00A7;
		#endregion

		#region Win32 EXTERN functions
		[DllImport ( "user32.dll", CharSet=CharSet.Auto)]
			private static extern IntPtr GetParent( IntPtr hWnd );
		#endregion

		protected override bool Hook( int code, IntPtr wparam, IntPtr lparam )
		{
			// lparam points to a MOUSEHOOKSTRUCT, while wparam holds the mouse message id switched
			// on below.
			MOUSEHOOKSTRUCT mouse = (MOUSEHOOKSTRUCT)Marshal.PtrToStructure( lparam, typeof( MOUSEHOOKSTRUCT ) );

			IntPtr hwndParent = GetParent( mouse.hwnd );

			if( (Owner != null) && (!Owner.IsDisposed) )
			{
				if( (Owner.Handle != mouse.hwnd) && (Owner.FindDropDownForm( hwndParent ) == null) )
				{
					{
						// Button-down messages in client and non-client areas close the drop-down;
						// moves fall to default and change nothing.
						switch ( (int) wparam )
						{
							case MouseHook.WM_LBUTTONDOWN:
							case MouseHook.WM_RBUTTONDOWN:
							case MouseHook.WM_MBUTTONDOWN:
							case MouseHook.WM_NCLBUTTONDOWN:
							case MouseHook.WM_NCMBUTTONDOWN:
							case MouseHook.WM_NCRBUTTONDOWN:
							{
								Owner.Items.DroppedDownItem = null;
							}
							break;

							default:
								break;
						}
					}
				}
			}
			return base.Hook( code, wparam, lparam );
		}
	}
}
