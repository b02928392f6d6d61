/*
 * Hatch values numbered 0 to 5 in declaration order.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("B8CC5B9B-BD29-11D1-B137-0000F8753F5D")]
    public enum VtBrushHatches
    {
        VtBrushHatchHorizontal,
        VtBrushHatchVertical,
        VtBrushHatchDownDiagonal,
        VtBrushHatchUpDiagonal,
        VtBrushHatchCross,
        VtBrushHatchDiagonalCross,
        /// <summary>
        /// Count is 6, the number of hatch members before it. Unlike VtBrushPatternCount, it is not
        /// hidden from type-library browsers.
        /// </summary>
        VtBrushHatchCount,
    }
}
