using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace EditLib
{
	/// <summary>
	/// Coclass interface of the currency control: new fpCurrency() creates fpCurrencyClass. Its Guid is that
	/// of the default interface IfpCurrency.
	/// </summary>
	[ComImport]
	[Guid("DD55D134-EBF7-11D0-8810-0000C0E5948C")]
	[CoClass(typeof(fpCurrencyClass))]
	public interface fpCurrency : IfpCurrency, _DfpCurrency_Event
	{
	}

	/// <summary>
	/// Managed face of the _DfpCurrency events. This library has no event provider for it, so it
	/// declares no events; a host receives them through a sink on _DfpCurrency (as AxEditLib does).
	/// </summary>
	[ComVisible(false)]
	[TypeLibType((short)16)]
	public interface _DfpCurrency_Event
	{
	}
}
