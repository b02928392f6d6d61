/*
 * Contour color values are Automatic 0, Gradient 1 and Manual 2. TypeLibType FHidden hides the
 * whole enum from type-library browsers.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D29C-BD43-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum VtChContourColorType
    {
        VtChContourColorTypeAutomatic,
        VtChContourColorTypeGradient,
        VtChContourColorTypeManual,
    }
}
