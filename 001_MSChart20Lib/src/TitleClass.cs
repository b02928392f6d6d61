/*
 * Wraps a COM title object. DefaultMember makes _Text the member that reflection or late binding
 * reaches when it asks for the default.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Reflection;
namespace MSChart20Lib
{
    [TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport, ClassInterface(ClassInterfaceType.None), Guid("E9E074E5-BA0A-11D1-B137-0000F8753F5D"), DefaultMember("_Text")]
    public class TitleClass : IVcTitle, Title
    {
        /// <summary>
        /// PreserveSig stops the COM result from being thrown as an exception, unlike
        /// SeriesClass.Select, so a failing call returns normally here.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        public virtual extern void Select();
    }
}
