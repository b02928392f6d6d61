/*
 * Brush style values are Null 0, Solid 1, Pattern 2 and Hatched 3, so a zeroed field reads as
 * Null.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("B8CC5B99-BD29-11D1-B137-0000F8753F5D")]
    public enum VtBrushStyle
    {
        VtBrushStyleNull,
        VtBrushStyleSolid,
        VtBrushStylePattern,
        VtBrushStyleHatched,
    }
}
