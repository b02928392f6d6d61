/*
 * Label line styles are None 0, Straight 1 and Bent 2, so a zeroed value means None.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D28E-BD43-11D1-B137-0000F8753F5D")]
    public enum VtChLabelLineStyle
    {
        VtChLabelLineStyleNone,
        VtChLabelLineStyleStraight,
        VtChLabelLineStyleBent,
    }
}
