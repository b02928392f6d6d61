/*
 * Each statistic is its own bit from 1 to 16, so Minimum | Maximum | Mean gives 7.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D298-BD43-11D1-B137-0000F8753F5D")]
    public enum VtChStats
    {
        VtChStatsMinimum = 1,
        VtChStatsMaximum = 2,
        VtChStatsMean = 4,
        VtChStatsStddev = 8,
        VtChStatsRegression = 16,
    }
}
