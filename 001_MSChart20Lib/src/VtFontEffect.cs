/*
 * Bits 0x100 (256) and 0x200 (512) lie above every VtFontStyle bit, so the two sets never overlap
 * when OR-ed.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("B8CC5B98-BD29-11D1-B137-0000F8753F5D")]
    public enum VtFontEffect
    {
        VtFontEffectStrikeThrough = 0x100,
        VtFontEffectUnderline = 0x200,
    }
}
