/*
 * Delegate matching ButtonHit; a handler may change Button and NewIndex, both passed by ref.
 */
using System.Runtime.InteropServices;

namespace EditLib
{
	[ComVisible(false)]
	public delegate void _DfpLongInteger_ButtonHitEventHandler(ref short Button, ref short NewIndex);
}
