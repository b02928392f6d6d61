/*
 * Axis identifiers are X 0, Y 1, Y2 2 and Z 3. None is last at 4, so the default value is X, not
 * None.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D293-BD43-11D1-B137-0000F8753F5D")]
    public enum VtChAxisId
    {
        VtChAxisIdX,
        VtChAxisIdY,
        VtChAxisIdY2,
        VtChAxisIdZ,
        VtChAxisIdNone,
    }
}
