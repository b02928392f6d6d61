using System;
using System.ComponentModel;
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
            container.Add((IComponent)cached);

            var report = cached.CreateReport();

            Assert.IsType(reportType, report);
            Assert.Same(((IComponent)cached).Site, report.Site);
            Assert.NotSame(report, cached.CreateReport());
        }

        [Fact]
        public void SDSectionsFollowTheLayout()
        {
            var report = new SD();

            Assert.Equal("Section1", report.Section1.Name);
            Assert.Equal("Section2", report.Section2.Name);
            Assert.Equal("Section3", report.Section3.Name);
            Assert.Equal("Section4", report.Section4.Name);
            Assert.Equal("Section5", report.Section5.Name);
        }

        [Fact]
        public void ECSectionsAreFoundByNameOutOfIndexOrder()
        {
            var report = new EC();

            Assert.Equal("Section1", report.Section1.Name);
            Assert.Equal("Section2", report.Section2.Name);
            Assert.Equal("Section3", report.Section3.Name);
            Assert.Equal("Section4", report.Section4.Name);
            Assert.Equal("Section5", report.Section5.Name);
            Assert.Equal("Section6", report.Section6.Name);
            Assert.Equal("Section7", report.Section7.Name);
        }
    }
}
