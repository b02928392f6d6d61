/*
 * Date interval values run from None 0 through Daily 1, Weekly 2, Semimonthly 3 and Monthly 4 to
 * Yearly 5. The whole enum is hidden in the type library.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("C091D294-BD43-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum VtChDateIntervalType
    {
        VtChDateIntervalTypeNone,
        VtChDateIntervalTypeDaily,
        VtChDateIntervalTypeWeekly,
        VtChDateIntervalTypeSemimonthly,
        VtChDateIntervalTypeMonthly,
        VtChDateIntervalTypeYearly,
    }
}
