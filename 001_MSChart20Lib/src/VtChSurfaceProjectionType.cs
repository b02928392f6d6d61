/*
 * Projection values are None 0, CBands 1 and CLines 2, which match the first three members of
 * VtChSurfaceDisplayType by number.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D2A0-BD43-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum VtChSurfaceProjectionType
    {
        VtChSurfaceProjectionTypeNone,
        VtChSurfaceProjectionTypeCBands,
        VtChSurfaceProjectionTypeCLines,
    }
}
