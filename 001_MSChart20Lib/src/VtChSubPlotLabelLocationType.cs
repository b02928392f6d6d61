/*
 * Sub-plot label locations are None 0, Above 1, Below 2 and Center 3. They are plain positions
 * rather than bits, with None as the default.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D290-BD43-11D1-B137-0000F8753F5D")]
    public enum VtChSubPlotLabelLocationType
    {
        VtChSubPlotLabelLocationTypeNone,
        VtChSubPlotLabelLocationTypeAbove,
        VtChSubPlotLabelLocationTypeBelow,
        VtChSubPlotLabelLocationTypeCenter,
    }
}
