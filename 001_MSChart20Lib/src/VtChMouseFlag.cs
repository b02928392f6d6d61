/*
 * Two bit values, ShiftKeyDown 4 and ControlKeyDown 8. Both held down gives 12, and no member
 * names 0.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D2A2-BD43-11D1-B137-0000F8753F5D")]
    public enum VtChMouseFlag
    {
        VtChMouseFlagShiftKeyDown = 4,
        VtChMouseFlagControlKeyDown = 8,
    }
}
