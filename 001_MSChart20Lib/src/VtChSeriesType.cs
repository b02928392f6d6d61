/*
 * Series type values with explicit numbers: two negative markers, Varies -2 and Default -1, then
 * kinds 0 to 34 and Count 35. Because every number is written out, reordering the lines does not
 * renumber them.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D28A-BD43-11D1-B137-0000F8753F5D")]
    public enum VtChSeriesType
    {
        /// <summary>
        /// Varies and Default sit below 0, outside the 0 to 34 kind range, so a loop running from 0
        /// up to Count never visits them.
        /// </summary>
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesTypeVaries = -2,
        VtChSeriesTypeDefault = -1,
        VtChSeriesType3dBar = 0,
        VtChSeriesType2dBar = 1,
        /// <summary>
        /// FHidden hides these members from type-library browsers only. Their numbers stay in the
        /// sequence, so 3dLine is 5 after the hidden run of 2 to 4.
        /// </summary>
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType3dHorizontalBar = 2,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType2dHorizontalBar = 3,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType3dClusteredBar = 4,
        VtChSeriesType3dLine = 5,
        VtChSeriesType2dLine = 6,
        VtChSeriesType3dArea = 7,
        VtChSeriesType2dArea = 8,
        VtChSeriesType3dStep = 9,
        VtChSeriesType2dStep = 10,
        /// <summary>
        /// 2dXY is 11 here but 16 in VtChChartType, and 2dPie is 24 here but 14 there, so a cast
        /// between the two enums lands on a different member.
        /// </summary>
        VtChSeriesType2dXY = 11,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType2dPolar = 12,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType2dRadarLine = 13,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType2dRadarArea = 14,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType2dBubble = 15,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType2dHiLo = 16,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType2dHLC = 17,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType2dHLCRight = 18,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType2dOHLC = 19,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType2dOHLCBar = 20,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType2dGantt = 21,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType3dGantt = 22,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType3dPie = 23,
        VtChSeriesType2dPie = 24,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType3dDoughnut = 25,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType2dDates = 26,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType3dBarHiLo = 27,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType2dBarHiLo = 28,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType3dHorizontalBarHiLo = 29,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType2dHorizontalBarHiLo = 30,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType3dClusteredBarHiLo = 31,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType3dSurface = 32,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType2dContour = 33,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesType3dXYZ = 34,
        /// <summary>
        /// Count equals 35, the number of kinds from 0 to 34. A new kind added before it needs the
        /// next free number, and Count must move up by one.
        /// </summary>
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        VtChSeriesTypeCount = 35,
    }
}
