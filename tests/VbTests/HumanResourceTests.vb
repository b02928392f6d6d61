Imports System.ComponentModel
Imports System.Configuration
Imports System.Windows.Forms
Imports CrystalDecisions.ReportSource
Imports humanresource
Imports Xunit

Public Class HumanResourceTests

    <Fact>
    Public Sub StartShowsTheSplashThenTheLoginDialog()
        ' Building frmMain alone must take gsCon from the humanresource connection string and
        ' create the hidden frmFlash splash.
        Dim main As New frmMain
        Assert.Equal(ConfigurationManager.ConnectionStrings("humanresource").ConnectionString, gsCon)
        Assert.Contains(Application.OpenForms.OfType(Of frmFlash)(), Function(f) Not f.Visible)

        ' Showing the main window opens the login dialog, reported by its type name and closed.
        Assert.Equal({"frmLogin"}, ClosedDuring(Sub() main.Show()))
        main.Close()
    End Sub

    <Theory>
    <InlineData(GetType(CachedAD), GetType(AD))>
    <InlineData(GetType(CachedEC), GetType(EC))>
    <InlineData(GetType(CachedSD), GetType(SD))>
    Public Sub CreateReportGivesANewReportOnTheComponentsSite(ByVal cachedType As Type, ByVal reportType As Type)
        ' Each cached report class must build its own report type.
        Dim cached As ICachedReport = Activator.CreateInstance(cachedType)
        Dim container As New Container
        ' Adding to a Container gives the component a Site, which the new report must share.
        container.Add(cached)

        Dim report = cached.CreateReport()

        Assert.IsType(reportType, report)
        Assert.Same(CType(cached, Component).Site, report.Site)
        ' Each call builds a new report.
        Assert.NotSame(report, cached.CreateReport())
    End Sub

    <Theory>
    <InlineData(GetType(AD), 5)>
    <InlineData(GetType(EC), 7)>
    <InlineData(GetType(SD), 5)>
    Public Sub EachSectionPropertyGivesTheSectionItsNameSays(ByVal reportType As Type, ByVal count As Integer)
        Dim report = Activator.CreateInstance(reportType)
        For n = 1 To count
            ' CallByName reads SectionN by name; count is how many sections the report type has.
            Assert.Equal("Section" & n, CallByName(report, "Section" & n, CallType.Get).Name)
        Next
    End Sub
End Class
