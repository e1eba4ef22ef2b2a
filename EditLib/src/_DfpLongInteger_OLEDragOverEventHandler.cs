/*
 * Delegate matching OLEDragOver; it adds an in/out State after the OLEDragDrop arguments, all
 * passed by ref.
 */
using System.Runtime.InteropServices;

namespace EditLib
{
	[ComVisible(false)]
	public delegate void _DfpLongInteger_OLEDragOverEventHandler([In][Out][MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In][Out] ref int Effect, [In][Out] ref short Button, [In][Out] ref short Shift, [In][Out] ref float X, [In][Out] ref float Y, [In][Out] ref short State);
}
