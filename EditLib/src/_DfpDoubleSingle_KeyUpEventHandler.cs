/*
 * Delegate matching KeyUp; it has the same shape as KeyDown, with ref KeyCode and Shift by value.
 */
using System.Runtime.InteropServices;

namespace EditLib
{
	[ComVisible(false)]
	public delegate void _DfpDoubleSingle_KeyUpEventHandler(ref short KeyCode, short Shift);
}
