using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace EditLib
{
	/// <summary>
	/// Coclass interface of the plain-text control: new fpText() creates fpTextClass. Its Guid is that
	/// of the default interface IfpText.
	/// </summary>
	[ComImport]
	[Guid("5A2BF810-0235-11D2-880D-0000C0E5948C")]
	[CoClass(typeof(fpTextClass))]
	public interface fpText : IfpText, _DfpText_Event
	{
	}

	/// <summary>
	/// Managed face of the _DfpText events. This library has no event provider for it, so it
	/// declares no events; a host receives them through a sink on _DfpText (as AxEditLib does).
	/// </summary>
	[ComVisible(false)]
	[TypeLibType((short)16)]
	public interface _DfpText_Event
	{
	}
}
