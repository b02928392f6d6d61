/*
 * Two border style values, None as 0 and FixedSingle as 1, so default(VtBorderStyle) is None.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("3A2B3708-BA0A-11D1-B137-0000F8753F5D")]
    public enum VtBorderStyle
    {
        VtBorderStyleNone,
        VtBorderStyleFixedSingle,
    }
}
