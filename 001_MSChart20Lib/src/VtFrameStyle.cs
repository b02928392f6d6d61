/*
 * Frame styles run from Null 0 through SingleLine 1, DoubleLine 2 and ThickInner 3 to ThickOuter
 * 4, so a zeroed value means Null.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("B8CC5BA0-BD29-11D1-B137-0000F8753F5D")]
    public enum VtFrameStyle
    {
        VtFrameStyleNull,
        VtFrameStyleSingleLine,
        VtFrameStyleDoubleLine,
        VtFrameStyleThickInner,
        VtFrameStyleThickOuter,
    }
}
