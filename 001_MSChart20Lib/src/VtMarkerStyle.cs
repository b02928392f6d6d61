/*
 * Marker styles are numbered from Dash 0 to 3dBall 14, followed by Null 15 and Count 16.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("B8CC5BA6-BD29-11D1-B137-0000F8753F5D")]
    public enum VtMarkerStyle
    {
        VtMarkerStyleDash,
        VtMarkerStylePlus,
        VtMarkerStyleX,
        VtMarkerStyleStar,
        VtMarkerStyleCircle,
        VtMarkerStyleSquare,
        VtMarkerStyleDiamond,
        VtMarkerStyleUpTriangle,
        VtMarkerStyleDownTriangle,
        VtMarkerStyleFilledCircle,
        VtMarkerStyleFilledSquare,
        VtMarkerStyleFilledDiamond,
        VtMarkerStyleFilledUpTriangle,
        VtMarkerStyleFilledDownTriangle,
        VtMarkerStyle3dBall,
        /// <summary>
        /// Null is 15, not 0 as in VtPenStyle or VtBrushStyle, so a zeroed value reads as Dash.
        /// Count, at 16, includes Null in its total.
        /// </summary>
        VtMarkerStyleNull,
        VtMarkerStyleCount,
    }
}
