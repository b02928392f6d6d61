/*
 * Scale types are Linear 0, Logarithmic 1 and Percent 2, so a zeroed value reads as Linear.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D295-BD43-11D1-B137-0000F8753F5D")]
    public enum VtChScaleType
    {
        VtChScaleTypeLinear,
        VtChScaleTypeLogarithmic,
        VtChScaleTypePercent,
    }
}
