using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace EditLib
{
	/// <summary>
	/// Coclass interface of the data object passed to the OLE drag events: new fpDataObject()
	/// creates fpDataObjectClass. Its Guid is that of the default interface IfpDataObject.
	/// </summary>
	[ComImport]
	[Guid("69310C27-4993-11D1-8905-0020AF131A57")]
	[CoClass(typeof(fpDataObjectClass))]
	public interface fpDataObject : IfpDataObject
	{
	}
}
