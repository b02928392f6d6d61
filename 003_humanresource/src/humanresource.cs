/*
 * Defines a Crystal Reports report class, EC, tied to the embedded layout "EC.rpt", and a
 * component, CachedEC, that hands out EC instances to the report caching framework. EC reads its
 * sections by position from the loaded report definition. CachedEC builds a new EC each time
 * CreateReport is called and passes its own Site to it. Its caching settings are fixed values, so
 * callers cannot change them.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using CrystalDecisions.CrystalReports.Engine;
using CrystalDecisions.ReportSource;
using CrystalDecisions.Shared;

namespace humanresource
{
	/// <summary>
	/// Summary description for EC.
	/// </summary>
	public class EC : CrystalDecisions.CrystalReports.Engine.ReportClass
	{
		public EC()
		{
		}

		/// <summary>
		/// The getter always returns "EC.rpt" and the setter drops any assigned value, so this
		/// property cannot point the class at another layout.
		/// </summary>
		public override string ResourceName
		{
			get
			{
				return "EC.rpt";
			}
			set
			{
				// do nothing
			}
		}

		[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(false)]
		public CrystalDecisions.CrystalReports.Engine.Section Section1
		{
			get	{ return base.ReportDefinition.Sections[0]; }
		}

		[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(false)]
		public CrystalDecisions.CrystalReports.Engine.Section Section2
		{
			get	{ return base.ReportDefinition.Sections[1]; }
		}

		[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(false)]
		public CrystalDecisions.CrystalReports.Engine.Section Section6
		{
			// The property names do not follow the index order: Section6 reads index 2 and
			// Section3 reads index 3, so choose a section by its property, not by its number.
			get	{ return base.ReportDefinition.Sections[2]; }
		}

		[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(false)]
		public CrystalDecisions.CrystalReports.Engine.Section Section3
		{
			get	{ return base.ReportDefinition.Sections[3]; }
		}

		[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(false)]
		public CrystalDecisions.CrystalReports.Engine.Section Section7
		{
			get	{ return base.ReportDefinition.Sections[4]; }
		}

		[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(false)]
		public CrystalDecisions.CrystalReports.Engine.Section Section4
		{
			get	{ return base.ReportDefinition.Sections[5]; }
		}

		[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(false)]
		public CrystalDecisions.CrystalReports.Engine.Section Section5
		{
			get	{ return base.ReportDefinition.Sections[6]; }
		}	
	}
}


namespace humanresource
{
	/// <summary>
	/// Summary description for CachedEC.
	/// </summary>
	[ToolboxBitmapAttribute(typeof(CrystalDecisions.Shared.ExportOptions), "report.bmp")]
	public class CachedEC : System.ComponentModel.Component, CrystalDecisions.ReportSource.ICachedReport
	{
		public CachedEC()
		{
		}

		/// <summary>
		/// The setters of these three properties discard their values, so the cache always treats
		/// the report as cacheable, never shares database logon info and uses the default timeout.
		/// </summary>
		public virtual bool IsCacheable
		{
			get	{ return true; }
			set	{ }
		}
		public virtual bool ShareDBLogonInfo
		{
			get	{ return false; }
			set	{ }
		}
		public virtual TimeSpan CacheTimeOut
		{
			get	{ return CachedReportConstants.DEFAULT_TIMEOUT; }
			set	{ }
		}
		public virtual ReportDocument CreateReport()
		{
			EC rpt = new EC();
			// Copying Site places the new report in the same container as this component.
			rpt.Site = this.Site;
			return rpt;
		}

		public virtual string GetCustomizedCacheKey(CrystalDecisions.Shared.RequestContext request)
		{
			// Returning null means no customized cache key is supplied for any request.
			return null;
		}
	}
}
