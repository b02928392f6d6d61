/*
 * Wraps a COM object. The runtime forwards each extern call to the object behind the GUID, which
 * is reached through the implemented interfaces.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport, ClassInterface(ClassInterfaceType.None), Guid("E9E07512-BA0A-11D1-B137-0000F8753F5D")]
    public class SeriesClass : IVcSeries, Series
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(16)]
        public virtual extern void Select();
        /// <summary>
        /// Takes a VtChChartType and returns a VtChSeriesType. The two enums number differently:
        /// 2dLine is 3 as a chart type but 6 as a series type, so a plain cast lands on a different
        /// member.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x12)]
        public virtual extern VtChSeriesType get_TypeByChartType([In] VtChChartType chartType);
    }
}
