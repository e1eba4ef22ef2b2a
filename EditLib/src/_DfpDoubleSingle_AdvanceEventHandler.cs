/*
 * Delegate matching _DfpDoubleSingle.Advance; a handler can rewrite AutoAdvance through ref.
 */
using System.Runtime.InteropServices;

namespace EditLib
{
	[ComVisible(false)]
	public delegate void _DfpDoubleSingle_AdvanceEventHandler(short Direction, ref short AutoAdvance);
}
