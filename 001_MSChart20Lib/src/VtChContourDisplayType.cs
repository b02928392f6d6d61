/*
 * CBands is 0 and CLines is 1 here, while VtChSurfaceDisplayType numbers them 1 and 2, so values
 * do not carry across by cast.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D29D-BD43-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum VtChContourDisplayType
    {
        VtChContourDisplayTypeCBands,
        VtChContourDisplayTypeCLines,
    }
}
