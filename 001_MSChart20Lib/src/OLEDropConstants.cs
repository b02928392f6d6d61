/*
 * Defines three values: None 0, Manual 1 and Automatic 2. Manual is 1 here, not the 0 it has in
 * OLEDragConstants.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("D8898461-742F-11CF-8AEA-00AA00C00905")]
    public enum OLEDropConstants
    {
        chOLEDropNone,
        chOLEDropManual,
        chOLEDropAutomatic,
    }
}
