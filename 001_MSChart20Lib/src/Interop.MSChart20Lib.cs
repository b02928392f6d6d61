/*
 * Declares managed views of the MSChart 2.0 COM type library so .NET code can drive the chart
 * control and its sub-objects through COM interop. Each IVc interface lists members with DispIds.
 * A second interface with the same Guid carries a CoClass attribute naming a class, so C# code
 * like `new LCoor()` creates an LCoorClass instance. That class's extern InternalCall methods are
 * routed by the runtime to the COM object. Collection interfaces return a DispId -4 enumerator
 * marshaled to IEnumerator so foreach works, plus short-indexed item getters. MSChartClass is the
 * control object, offering refresh, clipboard, layout and part-selection commands.
 */
namespace MSChart20Lib {
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Security;
    using System.Collections;
    using stdole;

	/// <summary>
	/// Colour setter taking three short components; VtColor wraps it and names VtColorClass as its
	/// creatable class.
	/// </summary>
	public interface IVcColor
	{
		/// <summary>
		/// Late-bound callers reach Set through DispId 5, so the number must match the type
		/// library, not the method's position here.
		/// </summary>
		[DispId(5)]
		void Set(short Red, short Green, short Blue);
	}
	/// <summary>
	/// Dual, non-extensible interface over the chart's data grid: rows, columns and their label
	/// levels, addressed by 16-bit indexes, so indexes above 32767 cannot be passed.
	/// </summary>
	[ComImport(), Guid("E9E074EA-BA0A-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	public interface IVcDataGrid
	{
		/// <summary>
		/// Removes Count columns starting at Column; the Insert, Delete and RandomFill pairs below
		/// all take a start index and a count.
		/// </summary>
		[DispId(5)]
		void DeleteColumns(short Column, short Count);
		[DispId(6)]
		void InsertColumns(short Column, short Count);
		[DispId(7)]
		void DeleteColumnLabels(short LabelIndex, short Count);
		[DispId(8)]
		void InsertColumnLabels(short LabelIndex, short Count);
		[DispId(9)]
		void DeleteRows(short Row, short Count);
		[DispId(10)]
		void InsertRows(short Row, short Count);
		[DispId(11)]
		void DeleteRowLabels(short LabelIndex, short Count);
		[DispId(12)]
		void InsertRowLabels(short LabelIndex, short Count);
		[DispId(13)]
		void RandomDataFill();
		[DispId(14)]
		void SetSize(short RowLabelCount, short ColumnLabelCount, short DataRowCount, short DataColumnCount);
		[DispId(15)]
		void InitializeLabels();
		[DispId(16)]
		void RandomFillColumns(short Column, short Count);
		[DispId(17)]
		void RandomFillRows(short Row, short Count);
		[DispId(18)]
		void MoveData(short Top, short Left, short Bottom, short Right, short OverOffset, short DownOffset);
		[DispId(19)]
		void GetData(short Row, short Column, out double DataPoint, out short nullFlag);
		[DispId(20)]
		void SetData(short Row, short Column, double DataPoint, short nullFlag);
		[DispId(22)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_CompositeColumnLabel(short Column);
		[DispId(23)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_CompositeRowLabel(short Row);
		[DispId(24)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_RowLabel(short Row, short LabelIndex);
		[DispId(24)]
		void set_RowLabel(short Row, short LabelIndex, [MarshalAs(UnmanagedType.BStr), In] string RowLabel);
	}
	[ComImport(), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("E9E0750E-BA0A-11D1-B137-0000F8753F5D")]
	public interface IVcDataPoint
	{
		[DispId(7)]
		void ResetCustom();
		[DispId(8)]
		void Select();
	}
	[ComImport(), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("E9E0750C-BA0A-11D1-B137-0000F8753F5D"), DefaultMember("_Text")]
	public interface IVcDataPointLabel
	{
		[DispId(13)]
		void ResetCustomLabel();
		[DispId(14)]
		void Select();
	}
	[ComImport(), Guid("E9E0752A-BA0A-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	public interface IVcDataPoints : IEnumerable
	{
		[DispId(-4), TypeLibFunc((short)1)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new IEnumerator GetEnumerator();
		[DispId(2), TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DataPoint get__Item(short Index);
	}
	[ComImport(), Guid("E9E074E6-BA0A-11D1-B137-0000F8753F5D"), DefaultMember("_Text"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	public interface IVcFootnote
    {
        /// <summary>
        /// PreserveSig with a void return means the HRESULT is not turned into a managed exception,
        /// so a failed Select returns silently.
        /// </summary>
        [DispId(7), PreserveSig]
        void Select();
    }
	[ComImport(), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("E9E074CB-BA0A-11D1-B137-0000F8753F5D")]
	public interface IVcLCoor
	{
		[DispId(3)]
		void Set(int X, int Y);
	}
	[ComImport(), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("E9E0750A-BA0A-11D1-B137-0000F8753F5D")]
	public interface IVcLabels : IEnumerable
	{
		[DispId(-4), TypeLibFunc((short)1)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new IEnumerator GetEnumerator();
		[DispId(0)]
		[return: MarshalAs(UnmanagedType.Interface)]
		Label get_Item(short LabelIndex);
	}
	[ComImport(), Guid("E9E074E8-BA0A-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	public interface IVcLegend
    {
        [DispId(5), PreserveSig]
        void Select();
    }
	[ComImport(), Guid("E9E074EC-BA0A-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), DefaultMember("_Intensity")]
	public interface IVcLightSource
	{
		[DispId(5)]
		void Set(float X, float Y, float Z, float Intensity);
	}
	[ComImport(), Guid("E9E074EE-BA0A-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	public interface IVcLightSources : IEnumerable
	{
		[DispId(-4), TypeLibFunc((short)1)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new IEnumerator GetEnumerator();
		[DispId(2)]
		[return: MarshalAs(UnmanagedType.Interface)]
		LightSource Add(float X, float Y, float Z, float Intensity);
		[DispId(3)]
		void Remove(short Index);
		[DispId(4), TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[return: MarshalAs(UnmanagedType.Interface)]
		LightSource get__Item(short Index);
	}
	[ComImport(), Guid("E9E07511-BA0A-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	public interface IVcSeries
	{
		[DispId(16)]
		void Select();
		[DispId(18)]
		VtChSeriesType get_TypeByChartType(VtChChartType chartType);
	}
	[ComImport(), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("E9E07513-BA0A-11D1-B137-0000F8753F5D")]
	public interface IVcSeriesCollection : IEnumerable
	{
		[DispId(-4), TypeLibFunc((short)1)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new IEnumerator GetEnumerator();
		[DispId(1)]
		int Count();
		[DispId(2), TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[return: MarshalAs(UnmanagedType.Interface)]
		Series get__Item(short Index);
	}
	[ComImport(), Guid("E9E074E4-BA0A-11D1-B137-0000F8753F5D"), DefaultMember("_Text"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	public interface IVcTitle
    {
        [DispId(7), PreserveSig]
        void Select();
    }
	[ComImport(), Guid("E9E074F2-BA0A-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	public interface IVcView3d
	{
		[DispId(4)]
		void Set(float Rotation, float Elevation);
	}
	[ComImport(), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("E9E074FA-BA0A-11D1-B137-0000F8753F5D")]
	public interface IVcWeighting
	{
		[DispId(3)]
		void Set(VtChPieWeightBasis Basis, VtChPieWeightStyle Style);
	}
	/// <summary>
	/// Shares the Guid of IVcDataPoint so a COM pointer of that interface can be cast to DataPoint
	/// directly.
	/// </summary>
	[ComImport(), Guid("E9E0750E-BA0A-11D1-B137-0000F8753F5D")]
	public interface DataPoint : IVcDataPoint
	{
	}
	public interface Label
	{
	}
	[ComImport(), Guid("E9E0750A-BA0A-11D1-B137-0000F8753F5D"), CoClass(typeof(LabelsClass))]
	public interface Labels : IVcLabels, IEnumerable
	{
	}
	[ComImport(), Guid("E9E074CB-BA0A-11D1-B137-0000F8753F5D"), CoClass(typeof(LCoorClass))]
	public interface LCoor : IVcLCoor
	{
	}
	[ComImport(), Guid("E9E074E8-BA0A-11D1-B137-0000F8753F5D"), CoClass(typeof(LegendClass))]
	public interface Legend : IVcLegend
	{
	}
	[ComImport(), Guid("E9E074EC-BA0A-11D1-B137-0000F8753F5D"), CoClass(typeof(LightSourceClass))]
	public interface LightSource : IVcLightSource
	{
	}
	[ComImport(), Guid("E9E074EE-BA0A-11D1-B137-0000F8753F5D"), CoClass(typeof(LightSourcesClass))]
	public interface LightSources : IVcLightSources, IEnumerable
	{
	}
	[CoClass(typeof(MSChartClass))]
	public interface MSChart : _DMSChart, _DMSChartEvents_Event
	{
	}
	[ComImport(), Guid("E9E07511-BA0A-11D1-B137-0000F8753F5D"), CoClass(typeof(SeriesClass))]
	public interface Series : IVcSeries
	{
	}
	[ComImport(), Guid("E9E07513-BA0A-11D1-B137-0000F8753F5D"), CoClass(typeof(SeriesCollectionClass))]
	public interface SeriesCollection : IVcSeriesCollection, IEnumerable
	{
	}
	[ComImport(), Guid("E9E074E4-BA0A-11D1-B137-0000F8753F5D"), CoClass(typeof(TitleClass))]
	public interface Title : IVcTitle
	{
	}
	[ComImport(), Guid("E9E074F2-BA0A-11D1-B137-0000F8753F5D"), CoClass(typeof(View3dClass))]
	public interface View3d : IVcView3d
	{
	}
	[CoClass(typeof(VtColorClass))]
	public interface VtColor : IVcColor
	{
	}
	/// <summary>
	/// Chart-wide commands of the control, each dispatched by DispId; the negative IDs -552 and
	/// -550 are the standard COM IDs for AboutBox and Refresh.
	/// </summary>
	public interface _DMSChart
	{
		[DispId(-552), TypeLibFunc((short)0x40)]
		void AboutBox();
		[DispId(-550)]
		void Refresh();
		[DispId(49)]
		void EditPaste();
		[DispId(50)]
		void EditCopy();
		[DispId(52)]
		void Layout();
		[DispId(53)]
		void ToDefaults();
		/// <summary>
		/// Selects a chart element by part code and up to four indexes; GetSelectedPart reads back
		/// the same five values.
		/// </summary>
		[DispId(56)]
		void SelectPart(short part, short index1, short index2, short index3, short index4);
		[DispId(57)]
		void GetSelectedPart(out short part, out short index1, out short index2, out short index3, out short index4);
		/// <summary>
		/// Hit-tests a point given in twips (1/1440 inch) and reports the chart part under it with
		/// the same part and index layout SelectPart uses.
		/// </summary>
		[DispId(59)]
		void TwipsToChartPart(int xVal, int yVal, out short part, out short index1, out short index2, out short index3, out short index4);
		[DispId(1552)]
		void OLEDrag();
	}
	public interface _DMSChartEvents_Event
	{
	}
	/// <summary>
	/// Creatable class behind LCoor; ClassInterfaceType.None means only the listed interfaces are
	/// exposed, and the extern InternalCall body is supplied by the runtime's COM dispatch.
	/// </summary>
	[ComImport(), Guid("E9E074CC-BA0A-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
	public class LCoorClass : IVcLCoor, LCoor
	{
		[MethodImpl(MethodImplOptions.InternalCall), DispId(3)]
		public virtual extern void Set(int X, int Y);
	}
	/// <summary>
	/// Runtime-implemented label collection; its DispIds and marshaling must match IVcLabels
	/// exactly for calls through either type to reach the same COM member.
	/// </summary>
	[ComImport(), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("E9E0750B-BA0A-11D1-B137-0000F8753F5D")]
	public class LabelsClass : IVcLabels, Labels, IEnumerable
	{
		#region IVcLabels Members

		[MethodImpl(MethodImplOptions.InternalCall), DispId(-4), TypeLibFunc((short)1)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();
		[MethodImpl(MethodImplOptions.InternalCall), DispId(0)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern Label get_Item(short LabelIndex);

		#endregion
	}
	[ComImport(), ClassInterface(ClassInterfaceType.None), Guid("E9E074E9-BA0A-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
	public class LegendClass : IVcLegend, Legend
	{
		[MethodImpl(MethodImplOptions.InternalCall), DispId(5), PreserveSig]
		public virtual extern void Select();
	}
	/// <summary>
	/// Light source class; its DefaultMember and DispId repeat the interface so calls through the
	/// class and through IVcLightSource bind the same way.
	/// </summary>
	[ComImport(), ClassInterface(ClassInterfaceType.None), Guid("E9E074ED-BA0A-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FCanCreate), DefaultMember("_Intensity")]
	public class LightSourceClass : IVcLightSource, LightSource
	{
		[MethodImpl(MethodImplOptions.InternalCall), DispId(5)]
		public virtual extern void Set(float X, float Y, float Z, float Intensity);
	}
	/// <summary>
	/// Light source collection class; Add and Remove change the collection that later enumeration
	/// and get__Item read.
	/// </summary>
	[ComImport(), ClassInterface(ClassInterfaceType.None), Guid("E9E074EF-BA0A-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
	public class LightSourcesClass : IVcLightSources, LightSources, IEnumerable
	{
		#region IVcLightSources Members

		[MethodImpl(MethodImplOptions.InternalCall), DispId(-4), TypeLibFunc((short)1)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();
		[MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern LightSource Add(float X, float Y, float Z, float Intensity);
		[MethodImpl(MethodImplOptions.InternalCall), DispId(3)]
		public virtual extern void Remove(short Index);
		[MethodImpl(MethodImplOptions.InternalCall), DispId(4), TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern LightSource get__Item(short Index);

		#endregion
	}

	/// <summary>
	/// The ActiveX control object: FControl and FLicensed mark it as a licensed control,
	/// ComSourceInterfaces lists its event source interface as a double-null-terminated string, and
	/// DefaultMember makes ChartData its default member.
	/// </summary>
	[ComImport(), ComSourceInterfaces("MSChart20Lib._DMSChartEvents\0\0"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FControl | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FCanCreate), DefaultMember("ChartData"), Guid("3A2B370C-BA0A-11D1-B137-0000F8753F5D")]
	public class MSChartClass : _DMSChart, MSChart, _DMSChartEvents_Event
	{
		#region _DMSChart Members

		[MethodImpl(MethodImplOptions.InternalCall), DispId(-552), TypeLibFunc((short)0x40)]
		public virtual extern void AboutBox();

		[MethodImpl(MethodImplOptions.InternalCall), DispId(-550)]
		public virtual extern void Refresh();

		[MethodImpl(MethodImplOptions.InternalCall), DispId(49)]
		public virtual extern void EditPaste();

		[MethodImpl(MethodImplOptions.InternalCall), DispId(50)]
		public virtual extern void EditCopy();

		[MethodImpl(MethodImplOptions.InternalCall), DispId(52)]
		public virtual extern void Layout();

		[MethodImpl(MethodImplOptions.InternalCall), DispId(53)]
		public virtual extern void ToDefaults();

		[MethodImpl(MethodImplOptions.InternalCall), DispId(56)]
		public virtual extern void SelectPart(short part, short index1, short index2, short index3, short index4);

		/// <summary>
		/// Each out parameter is written by the COM call, so callers need no initial values.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(57)]
		public virtual extern void GetSelectedPart(out short part, out short index1, out short index2, out short index3, out short index4);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(59)]
		public virtual extern void TwipsToChartPart(int xVal, int yVal, out short part, out short index1, out short index2, out short index3, out short index4);

		/// <summary>
		/// DispId 1552 starts an OLE drag from the control.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1552)]
		public virtual extern void OLEDrag();

		#endregion
	}
}
