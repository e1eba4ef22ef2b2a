/*
 * Delegate matching InvalidData; a handler may rewrite the int NextWnd through ref.
 */
using System.Runtime.InteropServices;

namespace EditLib
{
	[ComVisible(false)]
	public delegate void _DfpLongInteger_InvalidDataEventHandler(ref int NextWnd);
}
