using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace EditLib
{
	/// <summary>
	/// Coclass interface of the checkbox control: new fpBoolean() creates fpBooleanClass. Its Guid is that
	/// of the default interface IfpBoolean.
	/// </summary>
	[ComImport]
	[Guid("DD55D136-EBF7-11D0-8810-0000C0E5948C")]
	[CoClass(typeof(fpBooleanClass))]
	public interface fpBoolean : IfpBoolean, _DfpBoolean_Event
	{
	}

	/// <summary>
	/// Managed face of the _DfpBoolean events. This library has no event provider for it, so it
	/// declares no events; a host receives them through a sink on _DfpBoolean (as AxEditLib does).
	/// </summary>
	[ComVisible(false)]
	[TypeLibType((short)16)]
	public interface _DfpBoolean_Event
	{
	}
}
