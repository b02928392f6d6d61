/*
 * VtDcType values are Null 0, Display 1, Printer 2 and Metafile 3. The enum is hidden in the type
 * library.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [Guid("B8CC5BA9-BD29-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum VtDcType
    {
        VtDcTypeNull,
        VtDcTypeDisplay,
        VtDcTypePrinter,
        VtDcTypeMetafile,
    }
}
