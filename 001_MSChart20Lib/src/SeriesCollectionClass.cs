/*
 * Wraps a COM series collection whose extern calls the runtime forwards to the COM object. Count
 * and get__Item give indexed access, and GetEnumerator lets foreach walk the collection.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Collections;
namespace MSChart20Lib
{
    [ComImport, Guid("E9E07514-BA0A-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
    public class SeriesCollectionClass : IVcSeriesCollection, SeriesCollection, IEnumerable
    {
        /// <summary>
        /// Dispatch ID -4 is the COM enumerator slot. The custom marshaler turns the returned COM
        /// enumerator into an IEnumerator, and its type-name string must resolve when the call is
        /// made.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
        public virtual extern int Count();
        /// <summary>
        /// Index is a short, so callers cannot pass positions past 32767 even though Count returns
        /// an int.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Series get__Item([In] short Index);
    }
}
