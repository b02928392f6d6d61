/*
 * Two pie weight styles, Area as 0 and Diameter as 1; Area is the default.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D292-BD43-11D1-B137-0000F8753F5D")]
    public enum VtChPieWeightStyle
    {
        VtChPieWeightStyleArea,
        VtChPieWeightStyleDiameter,
    }
}
