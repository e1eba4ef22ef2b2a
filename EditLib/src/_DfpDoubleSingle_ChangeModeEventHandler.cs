/*
 * Delegate matching ChangeMode; a handler can replace EditMode because it is passed by ref.
 */
using System.Runtime.InteropServices;

namespace EditLib
{
	[ComVisible(false)]
	public delegate void _DfpDoubleSingle_ChangeModeEventHandler(ref short EditMode);
}
