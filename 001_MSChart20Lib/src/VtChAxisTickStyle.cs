/*
 * Tick style values are None 0, Center 1, Inside 2 and Outside 3. They are numbered implicitly in
 * declaration order, so reordering the members changes their values.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D297-BD43-11D1-B137-0000F8753F5D")]
    public enum VtChAxisTickStyle
    {
        VtChAxisTickStyleNone,
        VtChAxisTickStyleCenter,
        VtChAxisTickStyleInside,
        VtChAxisTickStyleOutside,
    }
}
