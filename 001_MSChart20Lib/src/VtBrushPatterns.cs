/*
 * Brush pattern values are numbered from 0 in declaration order, from VtBrushPattern94Percent at 0
 * to VtBrushPatternInvertedTrellis at 17.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("B8CC5B9A-BD29-11D1-B137-0000F8753F5D")]
    public enum VtBrushPatterns
    {
        VtBrushPattern94Percent,
        VtBrushPattern88Percent,
        VtBrushPattern75Percent,
        VtBrushPattern50Percent,
        VtBrushPattern25Percent,
        VtBrushPatternBoldHorizontal,
        VtBrushPatternBoldVertical,
        VtBrushPatternBoldDownDiagonal,
        VtBrushPatternBoldUpDiagonal,
        VtBrushPatternChecks,
        VtBrushPatternWeave,
        VtBrushPatternHorizontal,
        VtBrushPatternVertical,
        VtBrushPatternDownDiagonal,
        VtBrushPatternUpDiagonal,
        VtBrushPatternGrid,
        VtBrushPatternTrellis,
        VtBrushPatternInvertedTrellis,
        /// <summary>
        /// FHidden keeps this member out of type-library browsers. Its value, 18, equals the number
        /// of patterns above it, so inserting a pattern above renumbers it and every later member.
        /// </summary>
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtBrushPatternCount,
    }
}
