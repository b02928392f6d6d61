/*
 * Checks with two xUnit theories that each cached report's CreateReport gives a fresh report of
 * the paired type, sited where the cached component is, and that each numbered Section property
 * returns the section whose name matches its number.
 */
using System;
using System.ComponentModel;
using CrystalDecisions.CrystalReports.Engine;
using CrystalDecisions.ReportSource;
using humanresource;
using Xunit;

namespace CsTests
{
    public class TypedReportTests
    {
        [Theory]
        [InlineData(typeof(CachedSD), typeof(SD))]
        [InlineData(typeof(CachedEC), typeof(EC))]
        public void CreateReportGivesANewReportOnTheComponentsSite(Type cachedType, Type reportType)
        {
            var container = new Container();
            var cached = (ICachedReport)Activator.CreateInstance(cachedType);
            // Adding the component to a Container gives it a Site, so the Same check below
            // compares against a real site rather than two nulls.
            container.Add((IComponent)cached);

            var report = cached.CreateReport();

            Assert.IsType(reportType, report);
            Assert.Same(((IComponent)cached).Site, report.Site);
            // A second call must give another instance, so CreateReport may not hand back a kept
            // report.
            Assert.NotSame(report, cached.CreateReport());
        }

        // EC's section properties are declared out of index order; its layout lists the sections to match.
        [Theory]
        [InlineData(typeof(SD), 5)]
        [InlineData(typeof(EC), 7)]
        public void EachSectionPropertyGivesTheSectionItsNameSays(Type reportType, int count)
        {
            var report = Activator.CreateInstance(reportType);

            for (var n = 1; n <= count; n++)
                Assert.Equal("Section" + n, ((Section)reportType.GetProperty("Section" + n).GetValue(report)).Name);
        }
    }
}
