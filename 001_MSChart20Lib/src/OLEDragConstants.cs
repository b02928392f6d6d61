/*
 * Defines chOLEDragManual as 0 and chOLEDragAutomatic as 1, with a COM type-library GUID.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("D8898460-742F-11CF-8AEA-00AA00C00905")]
    public enum OLEDragConstants
    {
        chOLEDragManual,
        chOLEDragAutomatic,
    }
}
