/*
 * Parameterless delegate matching Change; ComVisible(false) keeps it out of COM.
 */
using System.Runtime.InteropServices;

namespace EditLib
{
	[ComVisible(false)]
	public delegate void _DfpLongInteger_ChangeEventHandler();
}
