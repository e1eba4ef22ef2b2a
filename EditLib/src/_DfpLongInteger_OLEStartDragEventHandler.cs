/*
 * Delegate matching OLEStartDrag; a handler may change the data object and AllowedEffects.
 */
using System.Runtime.InteropServices;

namespace EditLib
{
	[ComVisible(false)]
	public delegate void _DfpLongInteger_OLEStartDragEventHandler([In][Out][MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In][Out] ref int AllowedEffects);
}
