using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace EditLib
{
	/// <summary>
	/// Coclass interface of the date-time control: new fpDateTime() creates fpDateTimeClass. Its Guid is that
	/// of the default interface IfpDateTime.
	/// </summary>
	[ComImport]
	[Guid("DD55D135-EBF7-11D0-8810-0000C0E5948C")]
	[CoClass(typeof(fpDateTimeClass))]
	public interface fpDateTime : IfpDateTime, _DfpDateTime_Event
	{
	}

	/// <summary>
	/// Managed face of the _DfpDateTime events. This library has no event provider for it, so it
	/// declares no events; a host receives them through a sink on _DfpDateTime (as AxEditLib does).
	/// </summary>
	[ComVisible(false)]
	[TypeLibType((short)16)]
	public interface _DfpDateTime_Event
	{
	}
}
