/*
 * Each value is its own bit, so components can be OR-ed together: Value | SeriesName is 5, and
 * testing with & recovers each one. No member is 0.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D28D-BD43-11D1-B137-0000F8753F5D")]
    public enum VtChLabelComponent
    {
        VtChLabelComponentValue = 1,
        VtChLabelComponentPercent = 2,
        VtChLabelComponentSeriesName = 4,
        VtChLabelComponentPointName = 8,
    }
}
