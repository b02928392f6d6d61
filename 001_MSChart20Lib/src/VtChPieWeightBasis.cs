/*
 * Pie weight basis values are None 0, Total 1 and Series 2, numbered in declaration order.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D291-BD43-11D1-B137-0000F8753F5D")]
    public enum VtChPieWeightBasis
    {
        VtChPieWeightBasisNone,
        VtChPieWeightBasisTotal,
        VtChPieWeightBasisSeries,
    }
}
