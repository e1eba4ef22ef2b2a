/*
 * Delegate matching InvalidData; NextWnd is an int passed by ref that a handler may change.
 */
using System.Runtime.InteropServices;

namespace EditLib
{
	[ComVisible(false)]
	public delegate void _DfpDoubleSingle_InvalidDataEventHandler(ref int NextWnd);
}
