/*
 * Wraps a COM color object; Set hands its three values to the COM side.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), Guid("E9E074D0-BA0A-11D1-B137-0000F8753F5D"), ComImport]
    public class VtColorClass : IVcColor, VtColor
    {
        /// <summary>
        /// All three parameters are short, so a swapped Red, Green or Blue still compiles.
        /// </summary>
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Set([In] short Red, [In] short Green, [In] short Blue);
    }
}
