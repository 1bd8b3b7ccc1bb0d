/*
 * Wraps the Win32 SetFocus function from user32, giving keyboard focus to a window handle and
 * returning the previously focused handle.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;
using System.Security.Permissions;

namespace Infragistics.Win.UltraWinExplorerBar
{
	#region NativeWindowMethods

	[SuppressUnmanagedCodeSecurity()]
	[SecurityCritical()]
	internal class NativeWindowMethods
	{
		[DllImport("user32")]
		private static extern IntPtr SetFocus(IntPtr hWnd);

		internal static IntPtr SetFocusApi( IntPtr hWnd )
		{
			return SetFocus( hWnd );
		}
	}


	#endregion // NativeWindowMethods
}
