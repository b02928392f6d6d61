/*
 * NoSizeHeader is set to 1 and TextAsCurves follows at 2, so each is one bit and both together
 * give 3.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("B8CC5BA2-BD29-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum VtPictureOption
    {
        VtPictureOptionNoSizeHeader = 1,
        VtPictureOptionTextAsCurves,
    }
}
