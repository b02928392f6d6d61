/*
 * Pen cap values are Butt 0, Round 1 and Square 2; Butt is the default.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("B8CC5B9F-BD29-11D1-B137-0000F8753F5D")]
    public enum VtPenCap
    {
        VtPenCapButt,
        VtPenCapRound,
        VtPenCapSquare,
    }
}
