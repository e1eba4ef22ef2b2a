/*
 * Delegate matching KeyDown; KeyCode is a writable ref, while Shift is passed by value.
 */
using System.Runtime.InteropServices;

namespace EditLib
{
	[ComVisible(false)]
	public delegate void _DfpLongInteger_KeyDownEventHandler(ref short KeyCode, short Shift);
}
