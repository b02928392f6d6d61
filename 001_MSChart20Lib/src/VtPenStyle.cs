/*
 * Pen styles run from Null 0 and Solid 1 through the dash and dot kinds to Native 9. They are
 * numbered in declaration order, so the default is Null.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("B8CC5B9D-BD29-11D1-B137-0000F8753F5D")]
    public enum VtPenStyle
    {
        VtPenStyleNull,
        VtPenStyleSolid,
        VtPenStyleDashed,
        VtPenStyleDotted,
        VtPenStyleDashDot,
        VtPenStyleDashDotDot,
        VtPenStyleDitted,
        VtPenStyleDashDit,
        VtPenStyleDashDitDit,
        VtPenStyleNative,
    }
}
