/*
 * Delegate matching _DfpLongInteger.Advance; a handler can rewrite AutoAdvance through ref.
 */
using System.Runtime.InteropServices;

namespace EditLib
{
	[ComVisible(false)]
	public delegate void _DfpLongInteger_AdvanceEventHandler(short Direction, ref short AutoAdvance);
}
