/*
 * Delegate matching OLEDragDrop; the interface-marshalled data object, Effect, Button, Shift and
 * float X and Y are all in/out.
 */
using System.Runtime.InteropServices;

namespace EditLib
{
	[ComVisible(false)]
	public delegate void _DfpLongInteger_OLEDragDropEventHandler([In][Out][MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In][Out] ref int Effect, [In][Out] ref short Button, [In][Out] ref short Shift, [In][Out] ref float X, [In][Out] ref float Y);
}
