/*
 * Delegate matching KeyPress; a handler can replace KeyAscii because it is passed by ref.
 */
using System.Runtime.InteropServices;

namespace EditLib
{
	[ComVisible(false)]
	public delegate void _DfpDoubleSingle_KeyPressEventHandler(ref short KeyAscii);
}
