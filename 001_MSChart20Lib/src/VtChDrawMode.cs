/*
 * Two draw mode values, Draw as 0 and Blit as 1; Draw is the default.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D29B-BD43-11D1-B137-0000F8753F5D")]
    public enum VtChDrawMode
    {
        VtChDrawModeDraw,
        VtChDrawModeBlit,
    }
}
