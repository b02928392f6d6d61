/*
 * Wireframe values are None 0, Major 1 and MajorAndMinor 2. The enum is hidden from type-library
 * browsers.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D2A1-BD43-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum VtChSurfaceWireframeType
    {
        VtChSurfaceWireframeTypeNone,
        VtChSurfaceWireframeTypeMajor,
        VtChSurfaceWireframeTypeMajorAndMinor,
    }
}
