Imports System.Reflection
Imports System.Windows.Forms
Imports humanresource
Imports Xunit

''' <summary>Employees > Registration: the list and its filter, a new employee, detail, delete and the records.</summary>
Public Class EmpRegTests
    ''' <summary>
    ''' Runs before every test, ahead of any form being created.
    ''' </summary>
    Public Sub New()
        mdHR.Main()
    End Sub

    ''' <summary>
    ''' Inserts an employee with an empty DeptID1, then writes dept into deptColumn; the column name
    ''' is joined into the SQL, so it must be a real column.
    ''' </summary>
    Private Shared Function Seed(ByVal first As String, Optional ByVal deptColumn As String = "DeptID1", Optional ByVal dept As String = "") As String
        Dim id As String = Db.NewKey("E")
        ' Registration always writes DeptID1, so a seeded employee has one too.
        Db.Scalar("insert into tblEmployeeMast(ID, Firstname, DeptID1) values(@p0, @p1, '')", id, first)
        Db.Scalar("update tblEmployeeMast set " & deptColumn & "=@p1 where ID=@p0", id, dept)
        Return id
    End Function

    ''' <summary>
    ''' Reads the IDs from the table the grid shows, in table order.
    ''' </summary>
    Private Shared Function Listed(ByVal form As frmEmpReg) As List(Of String)
        Dim table = CType(form.dgView.DataSource, DataSet).Tables(form.dgView.DataMember)
        Return table.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("ID"))).ToList()
    End Function

    Private Shared Sub SelectRow(ByVal form As frmEmpReg, ByVal id As String)
        ' Uses the ID's place in that table as the grid row; an ID not listed gives row -1.
        form.dgView.CurrentCell = New DataGridCell(Listed(form).IndexOf(id), 0)
    End Sub

    <Fact>
    Public Sub ListShowsAvailableEmployeesAndDepartmentFiltersOnItsThreeColumns()
        ' dept gets employees below; none gets none, so filtering on it gives an empty list.
        Dim dept As String = Db.NewKey("R"), none As String = Db.NewKey("R")
        Db.Scalar("insert into tblDepartment(Dept, Name) values(@p0, @p0)", dept)
        Db.Scalar("insert into tblDepartment(Dept, Name) values(@p0, @p0)", none)
        ' One employee per department column, each holding dept; ids keep the order DeptID1,
        ' DeptID2, DeptID3, which the filtered list must match.
        Dim ids = {"DeptID1", "DeptID2", "DeptID3"}.Select(Function(c) Seed("Filtered", c, dept)).ToList()
        ' A fourth employee in dept with Availble=0 must stay out of both the full and the
        ' filtered list.
        Db.Scalar("update tblEmployeeMast set Availble=0 where ID=@p0", Seed("Left", "DeptID1", dept))
        Using form As New frmEmpReg
            form.Show()
            ' Unfiltered, the list holds every available employee.
            Assert.Equal(CInt(Db.Scalar("select count(*) from tblEmployeeMast where Availble=1")), Listed(form).Count)
            ' Choosing a department keeps employees that have it in any of the three columns.
            form.cbDept.SelectedItem = dept
            Assert.Equal(ids, Listed(form))
            ' An empty list has no row for Detail or Delete to read.
            form.cbDept.SelectedItem = none
            ' Nothing opens: neither button shows a message or a window on an empty list.
            Assert.Empty(ClosedDuring(Sub()
                                          form.cmdDetail.PerformClick()
                                          form.cmdDelete.PerformClick()
                                      End Sub))
            ' Grb2 still shown means the form stayed on the list.
            Assert.True(form.Grb2.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub NewThenSaveInsertsAnAvailableEmployee()
        Dim id As String = Db.NewKey("E"), second As String = Db.NewKey("E")
        Using form As New frmEmpReg
            form.Show()
            form.cmdNew1.PerformClick()
            ' After cmdNew1, saving with empty boxes asks for ID and Name.
            Assert.Equal({"Please enter ID and Name"}, ClosedDuring(Sub() form.cmdSave.PerformClick()))
            form.txtID.Text = id : form.txtFName.Text = "New" : form.txtLName.Text = "Hire"
            ' Filled boxes after cmdNew1 are still refused; only cmdNew readies a save, as the
            ' next steps show.
            Assert.Equal({"Please click New button first"}, ClosedDuring(Sub() form.cmdSave.PerformClick()))
            form.cmdNew.PerformClick()
            ' txtDepartment is saved into DeptID, which the check after the form closes reads.
            form.txtID.Text = id : form.txtFName.Text = "New" : form.txtLName.Text = "Hire" : form.txtDepartment.Text = "D1" : form.txtSalary.Text = "1500"
            Assert.Empty(ClosedDuring(Sub() form.cmdSave.PerformClick()))
            ' The saved employee is listed at once.
            Assert.Contains(id, Listed(form))
            ' New empties every personal box, Ref. Salary too, so what is typed next is all that is saved.
            form.cmdNew.PerformClick()
            ' &= appends to whatever New left in txtSalary; New empties it, so the saved salary is
            ' exactly "2000".
            form.txtID.Text = second : form.txtFName.Text = "Next" : form.txtLName.Text = "Hire" : form.txtSalary.Text &= "2000"
            Assert.Empty(ClosedDuring(Sub() form.cmdSave.PerformClick()))
        End Using
        ' The first save stored an available employee with department D1.
        Assert.Equal("New", Db.Scalar("select Firstname from tblEmployeeMast where ID=@p0 and Availble=1 and DeptID='D1'", id))
        Assert.Equal("2000", Db.Scalar("select Salary from tblEmployeeMast where ID=@p0", second))
    End Sub

    <Fact>
    Public Sub DetailAndGridNavigationShowIdAndFirstName()
        ' Both use the default DeptID1 of "", so neither depends on a department.
        Dim first As String = Seed("Detail"), second As String = Seed("Navigated")
        Using form As New frmEmpReg
            form.Show()
            SelectRow(form, first)
            form.cmdDetail.PerformClick()
            ' Detail fills ID and first name and swaps the panels: Grb1 shown, Grb2 hidden.
            Assert.Equal({first, "Detail", "True", "False"}, {form.txtID.Text, form.txtFName.Text, CStr(form.Grb1.Visible), CStr(form.Grb2.Visible)})
            ' Back returns to the list before the next row is chosen.
            form.cmdBack.PerformClick()
            SelectRow(form, second)
            ' Mono's grid never raises Navigate itself, so its handler is called as the grid would.
            GetType(frmEmpReg).GetMethod("dgView_Navigate", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {form.dgView, New NavigateEventArgs(True)})
            ' Navigating fills the boxes and panels exactly as Detail does.
            Assert.Equal({second, "Navigated", "True", "False"}, {form.txtID.Text, form.txtFName.Text, CStr(form.Grb1.Visible), CStr(form.Grb2.Visible)})
        End Using
    End Sub

    <Fact>
    Public Sub DeleteAsksThenRemoves()
        ' The seeded first name "Leaving" is part of the question's text.
        Dim id As String = Seed("Leaving")
        Using form As New frmEmpReg
            form.Show()
            SelectRow(form, id)
            ' The question names the ID and first name.
            Assert.Equal({"Do you want to delete this employee " & id & " Leaving ?"}, ClosedDuring(Sub() form.cmdDelete.PerformClick()))
            ' Closing the question left the employee in place.
            Assert.Contains(id, Listed(form))
            ' Closing the question is no Yes; this time the question gets Yes.
            ClosedDuring(Sub() form.cmdDelete.PerformClick(), Sub(question) question.DialogResult = DialogResult.Yes)
            ' After Yes the employee leaves the list, and the check after the form closes finds no
            ' database row.
            Assert.DoesNotContain(id, Listed(form))
        End Using
        Assert.Null(Db.Scalar("select ID from tblEmployeeMast where ID=@p0", id))
    End Sub

    ''' <summary>
    ''' Opens the records of one kind, adds one, types into its boxes (each box followed by its text)
    ''' and saves it; gives what the save showed.
    ''' </summary>
    Private Shared Function AddAndSave(ByVal form As frmEmpReg, ByVal kind As Button, ByVal panel As GroupBox, ByVal ParamArray typed() As Object) As String
        ' Each kind button (education, experience, family) first shows the dgEEF records grid.
        kind.PerformClick()
        Assert.True(form.dgEEF.Visible)
        form.cmdAdd.PerformClick()
        ' After Add, only this kind's panel is visible; the other panels and the grid are hidden.
        Assert.Equal({panel}, {form.grbEdu, form.grbExp, form.grbFam, form.dgEEF}.Where(Function(c) c.Visible))
        ' typed holds pairs, box then text; an odd count would read past the end.
        For i As Integer = 0 To typed.Length - 1 Step 2
            CType(typed(i), TextBox).Text = CStr(typed(i + 1))
        Next
        ' All shown texts are joined, so "" means the save showed nothing.
        Return String.Join("", ClosedDuring(Sub() form.cmdSaved.PerformClick()))
    End Function

    <Fact>
    Public Sub EducationExperienceAndFamilyShowTheirPanelAndSaveTheirOwnBoxes()
        Dim id As String = Db.NewKey("E")
        Using form As New frmEmpReg
            form.Show()
            ' With txtID empty, saving education shows its message and writes nothing.
            Assert.Equal("Can not insert data of Education into tblEducationEmp without EmployeeNo", AddAndSave(form, form.cmdEdu, form.grbEdu))
            ' Every record after this is saved under this ID.
            form.txtID.Text = id
            Assert.Empty(AddAndSave(form, form.cmdEdu, form.grbEdu, form.txtUniversity, "Uni", form.txtFrom, "1990", form.txtDiploma, "BSc"))
            ' txtSalary is set so the experience save can be seen to leave it alone.
            form.txtSalary.Text = "900"
            Assert.Empty(AddAndSave(form, form.cmdExp, form.grbExp, form.txtCompany, "Firm", form.txtExpFrom, "2000", form.txtExpTo, "2004", form.txtoldSalary, "800"))
            ' The experience save keeps txtSalary at 900 and clears its own txtoldSalary.
            Assert.Equal({"900", ""}, {form.txtSalary.Text, form.txtoldSalary.Text})
            Assert.Empty(AddAndSave(form, form.cmdFam, form.grbFam, form.txtFullname, "Kin", form.txtRelation, "Sister", form.txtAge, "30", form.txtRelationAddress, "Town", form.txtCareer, "Nurse"))
        End Using
        ' Each box lands in its own column: txtFrom in [From], txtDiploma in Qualification, and
        ' for family txtAge in DOB, txtCareer in Profession.
        Assert.Equal("Uni", Db.Scalar("select School from tblEducationEmp where ID=@p0 and [From]=@p1 and Qualification=@p2", id, "1990", "BSc"))
        Assert.Equal("Firm", Db.Scalar("select Company from tblExperienceEmp where ID=@p0 and [From]=@p1 and [To]=@p2 and Salary=@p3", id, "2000", "2004", "800"))
        Assert.Equal("Kin", Db.Scalar("select Name from tblFamilyRelationEmp where ID=@p0 and Relation=@p1 and DOB=@p2 and Address=@p3 and Profession=@p4", id, "Sister", "30", "Town", "Nurse"))
    End Sub
End Class
