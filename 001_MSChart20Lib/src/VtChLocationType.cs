/*
 * Nine location values are numbered 0 to 8, with TopLeft first and Custom last. The default value
 * is TopLeft rather than Custom, and the values are not bit flags.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D28C-BD43-11D1-B137-0000F8753F5D")]
    public enum VtChLocationType
    {
        VtChLocationTypeTopLeft,
        VtChLocationTypeTop,
        VtChLocationTypeTopRight,
        VtChLocationTypeLeft,
        VtChLocationTypeRight,
        VtChLocationTypeBottomLeft,
        VtChLocationTypeBottom,
        VtChLocationTypeBottomRight,
        VtChLocationTypeCustom,
    }
}
