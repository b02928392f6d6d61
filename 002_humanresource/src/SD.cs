/*
 * Wraps a Crystal Reports report in a component that the report cache can use, plus a typed report
 * class. CachedSD builds SD instances on demand and gives fixed cache answers: cacheable, no
 * custom key, no shared database logon, and the library's default timeout. SD binds to the
 * embedded layout named SD.rpt and exposes its first five sections by position.
 */
namespace humanresource
{
    using System;
    using CrystalDecisions.CrystalReports.Engine;
    using CrystalDecisions.ReportSource;
    using CrystalDecisions.Shared;
    using System.ComponentModel;
    using System.Drawing;

    [ToolboxBitmap(typeof(ExportOptions), "report.bmp")]
    public class CachedSD : Component, ICachedReport
    {
        public CachedSD()
        {
        }

        virtual public ReportDocument CreateReport()
        {
            // Each call builds a fresh SD and passes it this component's Site, so the report joins
            // the same design-time container as its wrapper.
            return new SD { Site = Site };
        }

        virtual public string GetCustomizedCacheKey(RequestContext request)
        {
            return null;
        }

        virtual public bool IsCacheable
        {
            get
            {
                return true;
            }
            // The setter throws away the assigned value, so IsCacheable stays true; the two
            // properties below behave the same way.
            set
            {
            }
        }

        virtual public bool ShareDBLogonInfo
        {
            get
            {
                return false;
            }
            set
            {
            }
        }

        virtual public TimeSpan CacheTimeOut
        {
            get
            {
                return CachedReportConstants.DEFAULT_TIMEOUT;
            }
            set
            {
            }
        }
    }

    public class SD : ReportClass
    {
        public SD() { }

        public override string ResourceName
        {
            get
            {
                // The setter ignores any assignment, so this class always points at the same
                // embedded layout.
                return "SD.rpt";
            }
            set
            {
                // do nothing
            }
        }

        /// <summary>
        /// These attributes hide each section accessor from the property grid and keep it out of
        /// designer-generated code. The numbers are one-based, but the collection is zero-based:
        /// Section1 reads Sections[0] and Section5 reads Sections[4].
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public Section Section1
        {
            get
            {
                return ReportDefinition.Sections[0];
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            Browsable(false)]
        public Section Section2
        {
            get
            {
                return ReportDefinition.Sections[1];
            }
        }

        [Browsable(false),
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public Section Section3
        {
            get
            {
                return ReportDefinition.Sections[2];
            }
        }

        [Browsable(false),
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public Section Section4
        {
            get
            {
                return ReportDefinition.Sections[3];
            }
        }

        [Browsable(false),
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public Section Section5
        {
            get
            {
                return ReportDefinition.Sections[4];
            }
        }

    } 

}
