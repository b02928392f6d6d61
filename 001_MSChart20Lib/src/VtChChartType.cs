/*
 * Chart type values are numbered implicitly from 0, so each member's number is its position: 3dBar
 * 0, 2dLine 3, 2dPie 14, 2dXY 16. Inserting or reordering members renumbers every later one.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D289-BD43-11D1-B137-0000F8753F5D")]
    public enum VtChChartType
    {
        VtChChartType3dBar,
        VtChChartType2dBar,
        VtChChartType3dLine,
        VtChChartType2dLine,
        VtChChartType3dArea,
        VtChChartType2dArea,
        VtChChartType3dStep,
        VtChChartType2dStep,
        VtChChartType3dCombination,
        VtChChartType2dCombination,
        /// <summary>
        /// FHidden members are left out of type-library browsers but keep their numbers. So
        /// 3dHorizontalBar is still 10, and the visible 2dPie after the hidden run is 14.
        /// </summary>
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChChartType3dHorizontalBar,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChChartType2dHorizontalBar,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChChartType3dClusteredBar,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChChartType3dPie,
        VtChChartType2dPie,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChChartType3dDoughnut,
        VtChChartType2dXY,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChChartType2dPolar,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChChartType2dRadar,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChChartType2dBubble,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChChartType2dHiLo,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChChartType2dGantt,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChChartType3dGantt,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChChartType3dSurface,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChChartType2dContour,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChChartType3dScatter,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChChartType3dXYZ,
        /// <summary>
        /// Count is 27, the number of members before it. The same chart kinds carry other numbers
        /// in VtChSeriesType; for example, 2dXY is 16 here and 11 there.
        /// </summary>
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChChartTypeCount,
    }
}
