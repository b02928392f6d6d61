/*
 * Bits 1, 2 and 4, so Bold | Italic is 3 and all three together give 7.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("B8CC5B97-BD29-11D1-B137-0000F8753F5D")]
    public enum VtFontStyle
    {
        VtFontStyleBold = 1,
        VtFontStyleItalic = 2,
        VtFontStyleOutline = 4,
    }
}
