Imports humanresource
Imports Xunit

Public Class ChartTests
    <Fact>
    Public Sub ChartGetsTheStaffCountOfEachDepartment()
        mdHR.Main()
        ' A fresh department whose only employees are the two inserted below, so its count must be
        ' 2.
        Dim dept As String = Db.NewKey("C")
        For Each id In {dept & "a", dept & "b"}
            Db.Scalar("insert into tblEmployeeMast(ID, Firstname, DeptID1) values(@p0, @p1, @p2)", id, "Chart", dept)
        Next
        Using chart As New frmEmpChart
            chart.Show()
            ' ChartData is a two-dimensional array: one row per department, column 0 the
            ' department and column 1 its staff count.
            Dim rows = CType(chart.MSChart.ChartData, Object(,))
            ' One chart row for each distinct DeptID1 in the table.
            Assert.Equal(CInt(Db.Scalar("select count(distinct DeptID1) from tblEmployeeMast")), rows.GetLength(0))
            Dim row = Enumerable.Range(0, rows.GetLength(0)).Single(Function(i) CStr(rows(i, 0)) = dept)
            Assert.Equal(2, rows(row, 1))
        End Using
    End Sub
End Class
