/*
 * Delegate matching OLESetData; the data object and DataFormat are both in/out refs.
 */
using System.Runtime.InteropServices;

namespace EditLib
{
	[ComVisible(false)]
	public delegate void _DfpDoubleSingle_OLESetDataEventHandler([In][Out][MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In][Out] ref short DataFormat);
}
