/*
 * Picture map values are numbered 0 to 6, from Actual to VerticalTile, in declaration order. The
 * enum is hidden in the type library.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("B8CC5BA3-BD29-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum VtPictureMapType
    {
        VtPictureMapTypeActual,
        VtPictureMapTypeFitted,
        VtPictureMapTypeStretched,
        VtPictureMapTypeTiled,
        VtPictureMapTypeCropFitted,
        VtPictureMapTypeHorizontalTile,
        VtPictureMapTypeVerticalTile,
    }
}
