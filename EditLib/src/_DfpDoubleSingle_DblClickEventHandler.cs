/*
 * Delegate matching DblClick; same ref Button shape as the Click handler.
 */
using System.Runtime.InteropServices;

namespace EditLib
{
	[ComVisible(false)]
	public delegate void _DfpDoubleSingle_DblClickEventHandler(ref short Button);
}
