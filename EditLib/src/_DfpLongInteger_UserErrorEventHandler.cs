/*
 * Delegate matching UserError; ErrorCode is by value, while AutoBeep is a writable ref.
 */
using System.Runtime.InteropServices;

namespace EditLib
{
	[ComVisible(false)]
	public delegate void _DfpLongInteger_UserErrorEventHandler(short ErrorCode, ref short AutoBeep);
}
