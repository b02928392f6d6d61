/*
 * Wraps a COM 3D view object; its single extern Set call goes straight to the COM side.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSChart20Lib
{
    [TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), Guid("E9E074F3-BA0A-11D1-B137-0000F8753F5D"), ComImport]
    public class View3dClass : IVcView3d, View3d
    {
        /// <summary>
        /// Both arguments are float, so swapping Rotation and Elevation still compiles; keep this
        /// order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
        public virtual extern void Set([In] float Rotation, [In] float Elevation);
    }
}
