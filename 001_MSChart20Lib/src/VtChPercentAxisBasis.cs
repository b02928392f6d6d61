/*
 * The Max kinds take 0 to 2 and the Sum kinds take 3 to 5, in the same Chart, Row, Column order,
 * so each Sum value is its Max value plus 3.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D296-BD43-11D1-B137-0000F8753F5D")]
    public enum VtChPercentAxisBasis
    {
        VtChPercentAxisBasisMaxChart,
        VtChPercentAxisBasisMaxRow,
        VtChPercentAxisBasisMaxColumn,
        VtChPercentAxisBasisSumChart,
        VtChPercentAxisBasisSumRow,
        VtChPercentAxisBasisSumColumn,
    }
}
