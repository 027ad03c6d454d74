using System;
using System.Runtime.InteropServices;

namespace Xceed.SmartUI.Win32
{
	internal enum HookType
	{
		Keyboard	= 2,
		Mouse		= 7
	}

	/// <summary>
	/// Thread-local Windows hook. Hook receives each HC_ACTION message; returning true swallows it.
	/// Where the hook API is absent (no user32/kernel32, as under Mono) the hook stays unset and
	/// Hook is never called.
	/// </summary>
	internal class Win32Hook
	{
		private delegate IntPtr HookProc( int code, IntPtr wparam, IntPtr lparam );

		#region Win32 EXTERN functions
		[DllImport( "user32.dll" )]
			private static extern IntPtr SetWindowsHookEx( int idHook, HookProc lpfn, IntPtr hMod, int dwThreadId );

		[DllImport( "user32.dll" )]
			private static extern bool UnhookWindowsHookEx( IntPtr hhk );

		[DllImport( "user32.dll" )]
			private static extern IntPtr CallNextHookEx( IntPtr hhk, int nCode, IntPtr wParam, IntPtr lParam );

		[DllImport( "kernel32.dll" )]
			private static extern int GetCurrentThreadId();
		#endregion

		private const int HC_ACTION = 0;

		public Win32Hook( SmartControl owner )
		{
			m_owner = owner;
		}

		public SmartControl Owner
		{
			get { return m_owner; }
		}

		protected void SetHook( HookType hookType )
		{
			if( m_hook != IntPtr.Zero )
				return;

			// The delegate is kept in a field so the collector does not free it while Windows
			// still calls it.
			m_hookProc = new HookProc( this.HookProcedure );

			try
			{
				m_hook = SetWindowsHookEx( (int) hookType, m_hookProc, IntPtr.Zero, GetCurrentThreadId() );
			}
			catch( EntryPointNotFoundException )
			{
			}
			catch( DllNotFoundException )
			{
			}
		}

		public void Unhook()
		{
			if( m_hook != IntPtr.Zero )
			{
				UnhookWindowsHookEx( m_hook );
				m_hook = IntPtr.Zero;
			}
		}

		protected virtual bool Hook( int code, IntPtr wparam, IntPtr lparam )
		{
			return false;
		}

		private IntPtr HookProcedure( int code, IntPtr wparam, IntPtr lparam )
		{
			// Negative codes and the other non-action codes go straight to the next hook.
			if( ( code == HC_ACTION ) && this.Hook( code, wparam, lparam ) )
				return (IntPtr) 1;

			return CallNextHookEx( m_hook, code, wparam, lparam );
		}

		private SmartControl m_owner = null;
		private IntPtr m_hook = IntPtr.Zero;
		private HookProc m_hookProc = null;
	}
}
