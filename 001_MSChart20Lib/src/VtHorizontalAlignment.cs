/*
 * Alignment values are Left 0, Right 1, Center 2, Fill 3 and Flush 4. Right comes before Center,
 * so the numbers do not follow left-to-right order.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("E76E7294-BD49-11D1-B137-0000F8753F5D")]
    public enum VtHorizontalAlignment
    {
        VtHorizontalAlignmentLeft,
        VtHorizontalAlignmentRight,
        VtHorizontalAlignmentCenter,
        VtHorizontalAlignmentFill,
        VtHorizontalAlignmentFlush,
    }
}
