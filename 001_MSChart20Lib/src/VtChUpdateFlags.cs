/*
 * NoDisplay is 0, and each other member is a separate bit from 1 to 0x20, so DisplayPlot |
 * LayoutLegend gives 9.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D299-BD43-11D1-B137-0000F8753F5D")]
    public enum VtChUpdateFlags
    {
        VtChNoDisplay,
        VtChDisplayPlot,
        VtChLayoutPlot = 2,
        VtChDisplayLegend = 4,
        VtChLayoutLegend = 8,
        VtChLayoutSeries = 16,
        VtChPositionSection = 0x20,
    }
}
