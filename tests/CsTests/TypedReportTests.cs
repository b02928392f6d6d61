using System.ComponentModel;
using humanresource;
using Xunit;

namespace CsTests
{
    public class TypedReportTests
    {
        [Fact]
        public void CachedSDCreatesNewSDOnItsSite()
        {
            var container = new Container();
            var cached = new CachedSD();
            container.Add(cached);

            var report = cached.CreateReport();

            Assert.IsType<SD>(report);
            Assert.Same(cached.Site, report.Site);
            Assert.NotSame(report, cached.CreateReport());
        }

        [Fact]
        public void CachedECCreatesNewECOnItsSite()
        {
            var container = new Container();
            var cached = new CachedEC();
            container.Add(cached);

            var report = cached.CreateReport();

            Assert.IsType<EC>(report);
            Assert.Same(cached.Site, report.Site);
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
