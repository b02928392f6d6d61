/*
 * Gradient values are Horizontal 0, Vertical 1, Rectangle 2 and Oval 3. The enum is hidden in the
 * type library.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("B8CC5BA4-BD29-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum VtGradientStyle
    {
        VtGradientStyleHorizontal,
        VtGradientStyleVertical,
        VtGradientStyleRectangle,
        VtGradientStyleOval,
    }
}
