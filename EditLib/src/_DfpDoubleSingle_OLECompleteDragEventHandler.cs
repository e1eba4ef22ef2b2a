/*
 * Delegate matching OLECompleteDrag; Effect is an in/out int a handler may rewrite.
 */
using System.Runtime.InteropServices;

namespace EditLib
{
	[ComVisible(false)]
	public delegate void _DfpDoubleSingle_OLECompleteDragEventHandler([In][Out] ref int Effect);
}
