/*
 * Surface base values are Pedestal 0, Standard 1, StandardWithCBands 2 and StandardWithCLines 3.
 * The enum is hidden in the type library.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D29E-BD43-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum VtChSurfaceBaseType
    {
        VtChSurfaceBaseTypePedestal,
        VtChSurfaceBaseTypeStandard,
        VtChSurfaceBaseTypeStandardWithCBands,
        VtChSurfaceBaseTypeStandardWithCLines,
    }
}
