/*
 * Chart part values are numbered from 0 in declaration order, from Chart 0 through PointName 13.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D28B-BD43-11D1-B137-0000F8753F5D")]
    public enum VtChPartType
    {
        VtChPartTypeChart,
        VtChPartTypeTitle,
        VtChPartTypeFootnote,
        VtChPartTypeLegend,
        VtChPartTypePlot,
        VtChPartTypeSeries,
        VtChPartTypeSeriesLabel,
        VtChPartTypePoint,
        VtChPartTypePointLabel,
        VtChPartTypeAxis,
        VtChPartTypeAxisLabel,
        VtChPartTypeAxisTitle,
        VtChPartTypeSeriesName,
        VtChPartTypePointName,
        /// <summary>
        /// Count is 14, one past the last part, which matches the number of members before it.
        /// </summary>
        VtChPartTypeCount,
    }
}
