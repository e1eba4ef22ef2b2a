using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace EditLib
{
	/// <summary>
	/// Coclass interface of the decimal-number control: new fpDoubleSingle() creates fpDoubleSingleClass. Its Guid is that
	/// of the default interface IfpDoubleSingle.
	/// </summary>
	[ComImport]
	[Guid("DD55D132-EBF7-11D0-8810-0000C0E5948C")]
	[CoClass(typeof(fpDoubleSingleClass))]
	public interface fpDoubleSingle : IfpDoubleSingle, _DfpDoubleSingle_Event
	{
	}

	/// <summary>
	/// Managed face of the _DfpDoubleSingle events. This library has no event provider for it, so it
	/// declares no events; a host receives them through a sink on _DfpDoubleSingle (as AxEditLib does).
	/// </summary>
	[ComVisible(false)]
	[TypeLibType((short)16)]
	public interface _DfpDoubleSingle_Event
	{
	}
}
