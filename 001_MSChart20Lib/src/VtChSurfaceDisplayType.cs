/*
 * Values are None 0, CBands 1, CLines 2, Solid 3 and SolidWithCLines 4. CBands and CLines carry
 * other numbers in VtChContourDisplayType, so do not cast between the two enums.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D29F-BD43-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum VtChSurfaceDisplayType
    {
        VtChSurfaceDisplayTypeNone,
        VtChSurfaceDisplayTypeCBands,
        VtChSurfaceDisplayTypeCLines,
        VtChSurfaceDisplayTypeSolid,
        VtChSurfaceDisplayTypeSolidWithCLines,
    }
}
