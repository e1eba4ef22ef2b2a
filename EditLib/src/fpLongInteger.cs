using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace EditLib
{
	/// <summary>
	/// Coclass interface of the whole-number control: new fpLongInteger() creates fpLongIntegerClass. Its Guid is that
	/// of the default interface IfpLongInteger.
	/// </summary>
	[ComImport]
	[Guid("DD55D133-EBF7-11D0-8810-0000C0E5948C")]
	[CoClass(typeof(fpLongIntegerClass))]
	public interface fpLongInteger : IfpLongInteger, _DfpLongInteger_Event
	{
	}

	/// <summary>
	/// Managed face of the _DfpLongInteger events. This library has no event provider for it, so it
	/// declares no events; a host receives them through a sink on _DfpLongInteger (as AxEditLib does).
	/// </summary>
	[ComVisible(false)]
	[TypeLibType((short)16)]
	public interface _DfpLongInteger_Event
	{
	}
}
