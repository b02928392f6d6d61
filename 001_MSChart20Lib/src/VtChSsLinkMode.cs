/*
 * Link mode values are Off 0, On 1 and AutoParse 2. The enum is hidden from type-library browsers.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D29A-BD43-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum VtChSsLinkMode
    {
        VtChSsLinkModeOff,
        VtChSsLinkModeOn,
        VtChSsLinkModeAutoParse,
    }
}
