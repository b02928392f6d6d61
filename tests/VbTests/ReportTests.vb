Imports humanresource
Imports Xunit

Public Class ReportTests
    ''' <summary>
    ''' Each test instance gets its own key for the department and its employee.
    ''' </summary>
    Private ReadOnly dept As String = Db.NewKey("R")

    Public Sub New()
        mdHR.Main()
        Db.Scalar("insert into tblDepartment(Dept, Name) values(@p0, @p1)", dept, "Reports")
        ' The employee's ID equals the department key, with contract gsContract1, so each report's
        ' procedure has a row for it.
        Db.Scalar("insert into tblEmployeeMast(ID, Firstname, DeptID1, ContractType) values(@p0, @p1, @p0, @p2)", dept, "Report", gsContract1)
    End Sub

    Private Shared Function Files(ByVal reports As frmReports) As String()
        ' Items read "name-file"; the text after the first hyphen is the file, and an item with no
        ' hyphen is kept whole.
        Return reports.lstReports.Items.Cast(Of String)().Select(Function(item) item.Substring(item.IndexOf("-") + 1)).ToArray()
    End Function

    ''' <summary>Picks a report and a period, then clicks a button; only OK's directory message box may show.</summary>
    Private Function Run(ByVal reports As frmReports, ByVal file As String, ByVal button As Windows.Forms.Button) As List(Of String)
        reports.cmbDepartment.SelectedItem = dept
        ' The month box is hidden in the year view; "02" with 2005 makes the period "02/2005".
        If reports.cmbMonth.Visible Then reports.cmbMonth.SelectedItem = "02"
        reports.cmbYear.SelectedItem = CShort(2005)
        ' A file not in the list gives index -1, clearing the choice.
        reports.lstReports.SelectedIndex = Array.IndexOf(Files(reports), file)
        Return ClosedDuring(Sub() button.PerformClick())
    End Function

    <Fact>
    Public Sub ListsLoadAndEachPeriodTypeReloadsThem()
        ' A report of Type 'Q' is for the quarter view only.
        Db.Scalar("insert into tblReport(reportname, filename, active, Type) values(@p0, @p1, 1, 'Q')", "Quarter only", dept & ".rpt")
        Using reports As New frmReports
            reports.Show()
            Assert.Contains(dept, reports.cmbDepartment.Items.Cast(Of String)())
            ' Every department is offered.
            Assert.Equal(CInt(Db.Scalar("select count(*) from tblDepartment")), reports.cmbDepartment.Items.Count)
            ' The last year offered is the current one.
            Assert.Equal(Year(Today), CInt(reports.cmbYear.Items(reports.cmbYear.Items.Count - 1)))
            ' The month view offers 01 to 12.
            Assert.Equal(Enumerable.Range(1, 12).Select(Function(m) m.ToString("00")), reports.cmbMonth.Items.Cast(Of String)())
            ' By default six reports are listed in this order; the quarter-only one is not among
            ' them.
            Assert.Equal({"el.rpt", "eld.rpt", "er.rpt", "ec.rpt", "ad.rpt", "sd.rpt"}, Files(reports))

            reports.optQ.Checked = True
            ' The quarter view offers quarters 01 to 04 and adds the quarter-only report.
            Assert.Equal({"01", "02", "03", "04"}, reports.cmbMonth.Items.Cast(Of String)())
            Assert.Contains(dept & ".rpt", Files(reports))

            reports.optY.Checked = True
            ' The year view hides the month box.
            Assert.False(reports.cmbMonth.Visible)
            ' The year view lists six reports, without the quarter-only one.
            Assert.Equal(6, Files(reports).Length)
        End Using
    End Sub

    <Theory>
    <InlineData("el.rpt", "tblRptEmpList")>
    <InlineData("eld.rpt", "tblRptEmpDept")>
    <InlineData("er.rpt", "tblRptEmpReview")>
    <InlineData("ec.rpt", "tblRptLabourCost")>
    <InlineData("ad.rpt", "tblRptLabourCost")>
    <InlineData("sd.rpt", "tblRptDistribution")>
    Public Sub OkRunsTheReportsProcedureThenHandsItsFileToTheViewer(ByVal file As String, ByVal table As String)
        Using reports As New frmReports
            reports.Show()
            ' OK shows one message box, whose text is the current directory.
            Assert.Equal({CurDir()}, Run(reports, file, reports.btnOK))
            ' The viewer gets the file under a fixed folder.
            Assert.Equal("c:\humanresource\humanresource\" & file, reports.csView.ReportSource)
            ' The report's procedure filled its table for "02/2005"; ec.rpt and ad.rpt share
            ' tblRptLabourCost.
            Assert.True(CInt(Db.Scalar("select count(*) from " & table & " where Period = @p0", "02/2005")) > 0)
        End Using
    End Sub

    <Fact>
    Public Sub OkPassesTheQuarterOrTheYearAsThePeriod()
        Using reports As New frmReports
            reports.Show()
            reports.optQ.Checked = True
            ' In the quarter view "02" is the second quarter, yet the period is still written
            ' "02/2005".
            Assert.Equal({CurDir()}, Run(reports, "sd.rpt", reports.btnOK))
            Assert.Equal(dept, Db.Scalar("select Department from tblRptDistribution where Period = @p0 and Department = @p1", "02/2005", dept))
            reports.optY.Checked = True
            Assert.Equal({CurDir()}, Run(reports, "sd.rpt", reports.btnOK))
            ' The year view passes the year alone.
            Assert.Equal(dept, Db.Scalar("select Department from tblRptDistribution where Period = @p0 and Department = @p1", "2005", dept))
        End Using
    End Sub

    <Fact>
    Public Sub PrintHandsTheFileWithoutItsProcedureAndCloseHides()
        ' Emptied so a count of zero proves Print ran no procedure.
        Db.Scalar("delete from tblRptDistribution")
        Using reports As New frmReports
            reports.Show()
            ' Print shows no message box.
            Assert.Empty(Run(reports, "sd.rpt", reports.btnPrint))
            Assert.Equal("c:\humanresource\humanresource\sd.rpt", reports.csView.ReportSource)
            ' The table is still empty after Print.
            Assert.Equal(0, CInt(Db.Scalar("select count(*) from tblRptDistribution")))
            ' With no report chosen, OK and Print run and show nothing.
            reports.lstReports.SelectedIndex = -1
            Assert.Empty(ClosedDuring(Sub()
                                          reports.btnOK.PerformClick()
                                          reports.btnPrint.PerformClick()
                                      End Sub))
            ' The viewer keeps the file it had.
            Assert.Equal("c:\humanresource\humanresource\sd.rpt", reports.csView.ReportSource)
            reports.btnClose.PerformClick()
            ' Close hides the form rather than closing it.
            Assert.False(reports.Visible)
        End Using
    End Sub
End Class
