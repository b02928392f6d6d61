/*
 * Sixteen pointer values from Default 0 to SizeAll 15, numbered in declaration order with no count
 * member, so a zeroed value is Default.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("3A2B3709-BA0A-11D1-B137-0000F8753F5D")]
    public enum VtMousePointer
    {
        VtMousePointerDefault,
        VtMousePointerArrow,
        VtMousePointerCross,
        VtMousePointerIbeam,
        VtMousePointerIcon,
        VtMousePointerSize,
        VtMousePointerSizeNESW,
        VtMousePointerSizeNS,
        VtMousePointerSizeNWSE,
        VtMousePointerSizeWE,
        VtMousePointerUpArrow,
        VtMousePointerHourGlass,
        VtMousePointerNoDrop,
        VtMousePointerArrowHourGlass,
        VtMousePointerArrowQuestion,
        /// <summary>
        /// SizeAll is 15, the highest value; a new pointer added after it would take 16.
        /// </summary>
        VtMousePointerSizeAll,
    }
}
