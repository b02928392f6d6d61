/*
 * Orientation values are Horizontal 0, Vertical 1, Up 2 and Down 3, numbered in declaration order.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("E76E7296-BD49-11D1-B137-0000F8753F5D")]
    public enum VtOrientation
    {
        VtOrientationHorizontal,
        VtOrientationVertical,
        VtOrientationUp,
        VtOrientationDown,
    }
}
