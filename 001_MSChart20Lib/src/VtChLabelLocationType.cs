/*
 * Label location values are numbered 0 to 8 in declaration order, with None first and Right last.
 * These are plain positions, not bits, so they cannot be OR-ed.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D28F-BD43-11D1-B137-0000F8753F5D")]
    public enum VtChLabelLocationType
    {
        VtChLabelLocationTypeNone,
        VtChLabelLocationTypeAbovePoint,
        VtChLabelLocationTypeBelowPoint,
        VtChLabelLocationTypeCenter,
        VtChLabelLocationTypeBase,
        VtChLabelLocationTypeInside,
        VtChLabelLocationTypeOutside,
        VtChLabelLocationTypeLeft,
        VtChLabelLocationTypeRight,
    }
}
