using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace EditLib
{
	/// <summary>
	/// Coclass interface of the masked-input control: new fpMask() creates fpMaskClass. Its Guid is that
	/// of the default interface IfpMask.
	/// </summary>
	[ComImport]
	[Guid("9C40F051-0D27-11D2-8810-0000C0E5948C")]
	[CoClass(typeof(fpMaskClass))]
	public interface fpMask : IfpMask, _DfpMask_Event
	{
	}

	/// <summary>
	/// Managed face of the _DfpMask events. This library has no event provider for it, so it
	/// declares no events; a host receives them through a sink on _DfpMask (as AxEditLib does).
	/// </summary>
	[ComVisible(false)]
	[TypeLibType((short)16)]
	public interface _DfpMask_Event
	{
	}
}
