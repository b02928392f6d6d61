/*
 * Fill styles are Null 0 and Brush 1, plus Gradient 2, which is hidden from type-library browsers.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("B8CC5BA5-BD29-11D1-B137-0000F8753F5D")]
    public enum VtFillStyle
    {
        VtFillStyleNull,
        VtFillStyleBrush,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtFillStyleGradient,
    }
}
