// Stand-in for the Crystal Reports engine and viewer (CrystalDecisions.*): only the members the
// typed reports and frmReports call. A report's layout is its embedded resource, named by
// ResourceName beside its class, holding the names of its sections one a line, in order.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;

namespace CrystalDecisions.CrystalReports.Engine
{
    public class ReportDocument : Component
    {
    }

    public class ReportClass : ReportDocument
    {
        ReportDefinition definition;

        public virtual string ResourceName { get; set; }

        public ReportDefinition ReportDefinition
        {
            get
            {
                if (definition == null)
                {
                    definition = new ReportDefinition();
                    // In this stub the layout is a text resource listing section names one a line,
                    // blank lines skipped; Crystal Reports instead loads the report itself from
                    // its embedded report file.
                    using (Stream stream = GetType().Assembly.GetManifestResourceStream(GetType(), ResourceName))
                    using (StreamReader reader = new StreamReader(stream))
                    {
                        string line;
                        while ((line = reader.ReadLine()) != null)
                            if (line.Trim().Length > 0) definition.Sections.Add(new Section(line.Trim()));
                    }
                }
                return definition;
            }
        }
    }

    public class ReportDefinition
    {
        public List<Section> Sections { get; } = new List<Section>();
    }

    public class Section
    {
        public Section(string name) { Name = name; }

        public string Name { get; private set; }
    }
}

namespace CrystalDecisions.ReportSource
{
    using CrystalDecisions.CrystalReports.Engine;
    using CrystalDecisions.Shared;

    public interface ICachedReport
    {
        bool IsCacheable { get; set; }
        bool ShareDBLogonInfo { get; set; }
        TimeSpan CacheTimeOut { get; set; }
        ReportDocument CreateReport();
        string GetCustomizedCacheKey(RequestContext request);
    }

    public static class CachedReportConstants
    {
        public static readonly TimeSpan DEFAULT_TIMEOUT = TimeSpan.FromMinutes(10);
    }
}

namespace CrystalDecisions.Shared
{
    public class ExportOptions
    {
    }

    public class RequestContext
    {
    }
}

namespace CrystalDecisions.Windows.Forms
{
    using System.Windows.Forms;
    using CrystalDecisions.CrystalReports.Engine;

    /// <summary>Shows which report it was handed: a file name, or a typed report's resource.</summary>
    public class CrystalReportViewer : Control
    {
        public int ActiveViewIndex { get; set; }

        public object ReportSource { get; set; }

        /// <summary>
        /// This stub only puts the resource name, or the source as text, into Text for OnPaint to
        /// draw; the Crystal Reports viewer renders the report itself.
        /// </summary>
        public void RefreshReport()
        {
            ReportClass report = ReportSource as ReportClass;
            Text = report != null ? report.ResourceName : Convert.ToString(ReportSource);
            Invalidate();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            using (Brush brush = new SolidBrush(ForeColor))
                e.Graphics.DrawString(Text, Font, brush, 4, 4);
        }
    }
}
