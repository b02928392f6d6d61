/*
 * Angle unit values are Degrees 0, Radians 1 and Grads 2, so the default value of the enum is
 * Degrees.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("E76E7298-BD49-11D1-B137-0000F8753F5D")]
    public enum VtAngleUnits
    {
        VtAngleUnitsDegrees,
        VtAngleUnitsRadians,
        VtAngleUnitsGrads,
    }
}
