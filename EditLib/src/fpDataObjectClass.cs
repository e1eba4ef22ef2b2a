/*
 * Wraps a creatable COM data object that has no event interface and no control flag. Clear,
 * GetData, GetFormat and SetData are dispatched by ids 1 to 4, and formats are passed as short
 * codes.
 */
using System;
using System.Runtime.InteropServices;
namespace EditLib
{
    [Guid("69310C28-4993-11D1-8905-0020AF131A57")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComImport]
    public class fpDataObjectClass : IfpDataObject, fpDataObject
    {
        [DispId(1)]
        public virtual extern void Clear();
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetData([In] short nFormat);
        [DispId(3)]
        public virtual extern bool GetFormat([In] short nFormat);
        /// <summary>
        /// Both arguments are optional VARIANTs, and an omitted one reaches COM as a missing value.
        /// </summary>
        [DispId(4)]
        public virtual extern void SetData([Optional][MarshalAs(UnmanagedType.Struct)][In] object vValue, [In][Optional][MarshalAs(UnmanagedType.Struct)] object vFormat);
    }
}
