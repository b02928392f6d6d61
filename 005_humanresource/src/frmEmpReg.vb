' Windows form for registering employees: a grid (dgView, inside Grb2) lists active rows of
' tblEmployeeMast filtered by the department combo, and a detail panel (Grb1) takes a new employee
' plus education, experience and family rows keyed by the employee ID. The buttons move between
' the two panels by swapping their visibility. Inserts and deletes share one class-level
' connection, opened and closed around each command, while reads open their own connections. The
' enabled state of txtID works as the new-record flag: New turns it on and Save turns it off. The
' selecttype string, set by the Edu, Exp and Fam buttons, decides which child table Add and Saved
' work on.
Imports MSChart20Lib
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class frmEmpReg
    ''' <summary>
    ''' Holds "EDU", "EXP" or "FAM" once one of the section buttons is clicked; while it is still
    ''' empty, neither Add nor Saved matches a Case, so both do nothing.
    ''' </summary>
    Dim selecttype = ""
    Dim sConnString = gsCon
    ''' <summary>
    ''' Shared by every insert and by DeleteEmp; each of them opens it just before executing and
    ''' closes it in Finally, so it is closed between calls.
    ''' </summary>
    Dim mySQLConnection As New SqlConnection(sConnString)
    Dim myDataSet As New DataSet()
    Private sqlCmdBuilder As SqlCommandBuilder
    ''' <summary>
    ''' Replaced on every GetData call, so it always holds the adapter behind the grid's current
    ''' contents.
    ''' </summary>
    Private sqlDataAdapter2 As SqlDataAdapter
    ''' <summary>
    ''' Rebuilt by GetData; its first table is the one bound to dgView, which is what the Delete and
    ''' Detail handlers check before reading a row.
    ''' </summary>
    Dim dsDataSet As New DataSet

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Saves the personal section as a new tblEmployeeMast row, then refreshes the grid with the
    ''' current department filter.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim strSql
        Dim mySqlCommand As SqlClient.SqlCommand
        ' All three of ID, first name and last name must be non-empty; a field holding only spaces
        ' counts as filled.
        If txtID.Text = "" Or txtFName.Text = "" Or txtLName.Text = "" Then
            MsgBox("Please enter ID and Name")
            Exit Sub
        Else
            ' A disabled ID box means New has not been clicked since the last save, so this blocks
            ' saving the same entry twice.
            If txtID.Enabled = False Then
                MsgBox("Please click New button first")
                Exit Sub
            Else

                ' The 27 columns and 27 placeholders pair up by position; a new column needs its
                ' placeholder at the same position and a matching AddWithValue below.
                strSql = "Insert into tblEmployeeMast(ID,Firstname,Lastname,Sex,Birthdate,PlaceofBirth,Pernament,Resident,Ward,District,City,Province,Tel,Salary,Workdate,Marital,Religion,HomeEmail,TitleID1 ,DeptID1,WorkingPlace,ContractType,IDCardNo,DateofIssue,PlaceofIssue,Nationality,Party)"
                strSql = strSql & " values(@ID,@Firstname,@Lastname,@Sex,@Birthdate,@PlaceofBirth,@Pernament,@Resident,@Ward,@District,@City,@Province,@Tel"
                strSql = strSql & ",@Salary,@Workdate,@Marital,@Religion,@HomeEmail,@TitleID1,@DeptID1,@WorkingPlace,@ContractType,@IDCardNo,@DateofIssue,@PlaceofIssue,@Nationality,@Party)"
                mySqlCommand = New SqlCommand(strSql, mySQLConnection)
                ' Every value is passed as text, so any conversion of dates or salary to other
                ' column types happens on the server, and a value it cannot convert ends in the
                ' Catch.
                mySqlCommand.Parameters.AddWithValue("@ID", txtID.Text)
                mySqlCommand.Parameters.AddWithValue("@Firstname", txtFName.Text)
                mySqlCommand.Parameters.AddWithValue("@Lastname", txtLName.Text)
                ' CStr on a Boolean gives "True" or "False", so a checked gender box stores the
                ' text "True".
                mySqlCommand.Parameters.AddWithValue("@Sex", CStr(chkGender.Checked))
                mySqlCommand.Parameters.AddWithValue("@Birthdate", txtDOB.Text)
                mySqlCommand.Parameters.AddWithValue("@PlaceofBirth", txtPOB.Text)
                mySqlCommand.Parameters.AddWithValue("@Pernament", txtPermanent.Text)
                mySqlCommand.Parameters.AddWithValue("@Resident", txtResident.Text)
                mySqlCommand.Parameters.AddWithValue("@Ward", txtWard.Text)
                mySqlCommand.Parameters.AddWithValue("@District", txtDistrict.Text)
                mySqlCommand.Parameters.AddWithValue("@City", txtCity.Text)
                mySqlCommand.Parameters.AddWithValue("@Province", txtProvince.Text)
                mySqlCommand.Parameters.AddWithValue("@Tel", txtTel.Text)
                mySqlCommand.Parameters.AddWithValue("@Salary", txtSalary.Text)
                mySqlCommand.Parameters.AddWithValue("@Workdate", txtHire.Text)
                mySqlCommand.Parameters.AddWithValue("@Marital", CStr(chkMarital.Checked))
                mySqlCommand.Parameters.AddWithValue("@Religion", txtReligion.Text)
                mySqlCommand.Parameters.AddWithValue("@HomeEmail", txtEmail.Text)
                mySqlCommand.Parameters.AddWithValue("@TitleID1", txtPosition.Text)
                mySqlCommand.Parameters.AddWithValue("@DeptID1", txtDepartment.Text)
                mySqlCommand.Parameters.AddWithValue("@WorkingPlace", txtWork.Text)
                mySqlCommand.Parameters.AddWithValue("@ContractType", txtType.Text)
                mySqlCommand.Parameters.AddWithValue("@IDCardNo", txtCard.Text)
                mySqlCommand.Parameters.AddWithValue("@DateofIssue", txtDOI.Text)
                mySqlCommand.Parameters.AddWithValue("@PlaceofIssue", txtPOI.Text)
                mySqlCommand.Parameters.AddWithValue("@Nationality", txtNational.Text)
                mySqlCommand.Parameters.AddWithValue("@Party", txtParty.Text)
                ' Any exception is shown in full and swallowed; execution then continues to
                ' disable the ID box and reload the grid either way.
                Try
                    mySQLConnection.Open()
                    mySqlCommand.ExecuteNonQuery()
                Catch Ex As Exception
                    MessageBox.Show(Ex.ToString)
                Finally
                    If (mySQLConnection.State = ConnectionState.Open) Then mySQLConnection.Close()
                End Try
                ' Ends new-record mode even after a failed insert, so another try needs New, which
                ' clears every field again.
                txtID.Enabled = False
                ' Reloading lists the new employee in the grid that Back returns to.
                GetData(cbDept.Text)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills the department combo with the first column of each tblDepartment row, read as a
    ''' string; items are appended without clearing, and only the Load handler calls it.
    ''' </summary>
    Private Sub LoadDept()
        Dim _Connection As New SqlConnection(gsCon)
        Dim _Command As New SqlCommand("Select * from tblDepartment ", _Connection)
        Dim _DataReader As Data.SqlClient.SqlDataReader
        ' Open the connection.
        _Connection.Open()
        ' Get the data reader.
        _DataReader = _Command.ExecuteReader()
        While _DataReader.Read()
            cbDept.Items.Add(_DataReader.GetString(0))
        End While
        _DataReader.Close()
        _Connection.Close()
    End Sub

    ''' <summary>
    ''' The grid is filled with every available employee first, then the combo gets its department
    ''' names.
    ''' </summary>
    Private Sub frmEmpReg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetData("ALL")
        LoadDept()
    End Sub
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim strNo As String
        ' An empty list has no current row to read.
        If dsDataSet.Tables(0).Rows.Count = 0 Then Exit Sub
        ' Column 0 is ID and column 1 is FirstName because of the column order in GetData's
        ' SELECT; reordering that SELECT changes which value is deleted and shown.
        strNo = dgView.Item(dgView.CurrentCell.RowNumber, 0)
        If MsgBox("Do you want to delete this employee " & strNo & " " & dgView.Item(dgView.CurrentCell.RowNumber, 1) & " ?", MsgBoxStyle.YesNo, gsWelcome) = MsgBoxResult.Yes Then
            DeleteEmp(strNo)
        End If
    End Sub

    ''' <summary>
    ''' Opens the detail panel but clears only ID and first name and leaves the ID box's enabled
    ''' state as it is, so Save still asks for New first.
    ''' </summary>
    Private Sub cmdNew1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew1.Click
        Grb1.Visible = True
        Grb2.Visible = False
        txtID.Text = ""
        txtFName.Text = ""
    End Sub

    ''' <summary>
    ''' Enables the ID box and clears all four entry sections; the child-section helpers do not
    ''' touch the ID, so child rows use whatever ID is typed here.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        txtID.Enabled = True
        newpersonal()
        newedu()
        newexp()
        newfam()
    End Sub

    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        Grb2.Visible = True
        Grb1.Visible = False
    End Sub

    ''' <summary>
    ''' Hides the form instead of closing it, so its fields and loaded data remain when it is shown
    ''' again.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Loads available employees into dgView; "ALL" lists everyone, and any other text keeps only
    ''' employees whose first, second or third department equals it.
    ''' </summary>
    Private Sub GetData(ByVal strDept As String)

        Dim _Connection As New SqlConnection(sConnString)
        Dim sqlCmdBuilder As SqlCommandBuilder
        ' Only rows with Availble = 1 are listed; the column aliases Title and Department become
        ' the grid's column headers.
        Dim _ssql As String = "Select ID,FirstName,LastName,Sex,Province,TitleID1 as Title,DeptID1 as Department,ContractType,Education,Salary from tblEmployeeMast where Availble=1 "
        If strDept <> "ALL" Then
            ' The single @Dept parameter is used for all three department columns, so one value is
            ' matched against each of them.
            _ssql = _ssql & " and (DeptID1=@Dept or DeptID2=@Dept or DeptID3=@Dept)"
        End If
        ' Used as the DataSet table name for both Fill and binding; for "ALL" it is the query text
        ' with "ALL" appended, so Fill and SetDataBinding must get the same string.
        Dim _table As String = _ssql & strDept
        sqlDataAdapter2 = New SqlDataAdapter(_ssql, _Connection)
        If strDept <> "ALL" Then sqlDataAdapter2.SelectCommand.Parameters.AddWithValue("@Dept", strDept)
        ' The builder derives insert, update and delete commands for the adapter from its SELECT.
        sqlCmdBuilder = New SqlCommandBuilder(sqlDataAdapter2)
        ' A fresh DataSet each time means Tables(0) is always the table just filled, not one left
        ' over from an earlier filter.
        dsDataSet = New DataSet
        sqlDataAdapter2.Fill(dsDataSet, _table)
        With dgView
            .CaptionText = "Employee"
            .AllowSorting = True
            .AlternatingBackColor = Color.Bisque
            .SetDataBinding(dsDataSet, _table)
        End With
    End Sub

    ''' <summary>
    ''' Picking a department re-runs the query with that name as the filter.
    ''' </summary>
    Private Sub cbDept_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDept.SelectedIndexChanged
        GetData(cbDept.Text)
    End Sub

    ''' <summary>
    ''' Deletes the tblEmployeeMast row with the given ID, reports any error in a message box, then
    ''' reloads the grid.
    ''' </summary>
    Private Sub DeleteEmp(ByVal strNo As String)
        Dim strSql As String
        Dim mySqlCommand As SqlClient.SqlCommand
        strSql = "Delete from tblEmployeeMast where ID=@ID"
        mySqlCommand = New SqlCommand(strSql, mySQLConnection)
        mySqlCommand.Parameters.AddWithValue("@ID", strNo)
        Try
            mySQLConnection.Open()
            mySqlCommand.ExecuteNonQuery()
        Catch Ex As Exception
            MessageBox.Show(Ex.ToString)
        Finally
            If (mySQLConnection.State = ConnectionState.Open) Then mySQLConnection.Close()
        End Try
        ' Refilters on the combo's current text; if no department has been chosen, that text is
        ' empty, so the filter compares the department columns with an empty string.
        GetData(cbDept.Text)
    End Sub

    ''' <summary>
    ''' Copies the row with the given ID into the detail panel; only the ID box (from the row's
    ''' first column) and the first-name box are filled.
    ''' </summary>
    Private Sub getDetail(ByVal strNo As String)
        Dim _Connection As New SqlConnection(gsCon)
        Dim _Command As New SqlCommand("Select * from tblEmployeeMast Where ID =@ID", _Connection)
        _Command.Parameters.AddWithValue("@ID", strNo)
        Dim _DataReader As Data.SqlClient.SqlDataReader
        ' Open the connection.
        _Connection.Open()
        ' Get the data reader.
        _DataReader = _Command.ExecuteReader()
        ' With no match the boxes keep their previous text; if several rows share the ID, the last
        ' one read wins.
        While _DataReader.Read()
            txtID.Text = _DataReader.GetString(0)
            txtFName.Text = Convert.ToString(_DataReader("Firstname"))
        End While
        _DataReader.Close()
        _Connection.Close()
    End Sub
    ''' <summary>
    ''' Opens the detail panel for the grid's current row; a blank ID leaves the grid panel showing.
    ''' </summary>
    Private Sub cmdDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDetail.Click
        Dim strNo As String
        If dsDataSet.Tables(0).Rows.Count = 0 Then Exit Sub
        strNo = dgView.Item(dgView.CurrentCell.RowNumber, 0)
        If strNo <> "" Then
            Grb2.Visible = False
            getDetail(strNo)
            Grb1.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Does the same as Detail whenever the grid raises Navigate, but without the check for an
    ''' empty table.
    ''' </summary>
    Private Sub dgView_Navigate(ByVal sender As Object, ByVal ne As System.Windows.Forms.NavigateEventArgs) Handles dgView.Navigate
        Dim strNo As String
        strNo = dgView.Item(dgView.CurrentCell.RowNumber, 0)
        If strNo <> "" Then
            Grb2.Visible = False
            getDetail(strNo)
            Grb1.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Clears every personal field and both check boxes; it does not change whether the ID box is
    ''' enabled.
    ''' </summary>
    Private Sub newpersonal()
        txtID.Text = ""
        txtFName.Text = ""
        txtLName.Text = ""
        txtHire.Text = ""
        txtType.Text = ""
        txtWork.Text = ""
        txtResident.Text = ""
        txtPermanent.Text = ""
        txtWard.Text = ""
        txtDistrict.Text = ""
        txtCity.Text = ""
        txtProvince.Text = ""
        txtEmail.Text = ""
        txtTel.Text = ""
        txtDOB.Text = ""
        txtPOB.Text = ""
        txtNational.Text = ""
        txtParty.Text = ""
        txtReligion.Text = ""
        txtCard.Text = ""
        txtPOI.Text = ""
        txtDOI.Text = ""
        txtDepartment.Text = ""
        txtPosition.Text = ""
        txtSalary.Text = ""
        chkGender.Checked = False
        chkMarital.Checked = False
    End Sub
    ''' <summary>
    ''' Clears the education entry fields; the remaining three helpers do the same for experience
    ''' and family.
    ''' </summary>
    Private Sub newedu()
        txtUniversity.Text = ""
        txtFrom.Text = ""
        txtTo.Text = ""
        txtSubject.Text = ""
        txtDiploma.Text = ""
        txtMode.Text = ""
        txtGrade.Text = ""
    End Sub
    Private Sub newexp()
        txtCompany.Text = ""
        txtExpFrom.Text = ""
        txtExpTo.Text = ""
        txtOldPosition.Text = ""
        txtOldDepartment.Text = ""
        txtReason.Text = ""
        txtoldSalary.Text = ""
    End Sub
    Private Sub newfam()
        txtFullname.Text = ""
        txtRelation.Text = ""
        txtCareer.Text = ""
        txtAge.Text = ""
    End Sub


    ''' <summary>
    ''' Clears the entry fields of the chosen section and swaps the shared grid dgEEF for that
    ''' section's group box, so exactly one of the three boxes becomes visible.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Select Case selecttype
            Case "EDU"
                newedu()
                dgEEF.Visible = False
                grbFam.Visible = False
                grbExp.Visible = False
                grbEdu.Visible = True
            Case "EXP"
                newexp()
                dgEEF.Visible = False
                grbFam.Visible = False
                grbEdu.Visible = False
                grbExp.Visible = True
            Case "FAM"
                newfam()
                dgEEF.Visible = False
                grbEdu.Visible = False
                grbExp.Visible = False
                grbFam.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Chooses the education section and shows the shared grid with every entry box hidden; Exp and
    ''' Fam below do the same for their sections.
    ''' </summary>
    Private Sub cmdEdu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdu.Click
        selecttype = "EDU"
        grbEdu.Visible = False
        grbExp.Visible = False
        grbFam.Visible = False
        dgEEF.Visible = True
    End Sub

    Private Sub cmdExp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExp.Click
        selecttype = "EXP"
        grbEdu.Visible = False
        grbExp.Visible = False
        grbFam.Visible = False
        dgEEF.Visible = True
    End Sub

    Private Sub cmdFam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFam.Click
        selecttype = "FAM"
        grbEdu.Visible = False
        grbExp.Visible = False
        grbFam.Visible = False
        dgEEF.Visible = True
    End Sub

    ''' <summary>
    ''' Adds one tblEducationEmp row tied to the ID typed in the personal section; an empty ID is
    ''' refused with a message.
    ''' </summary>
    Private Sub insertedu()
        If txtID.Text = "" Then
            MsgBox("Can not insert data of Education into tblEducationEmp without EmployeeNo", MsgBoxStyle.Critical, gsWelcome)
            Exit Sub
        Else
            ' From, To and names containing spaces are bracketed so SQL Server reads them as
            ' column names rather than keywords or separate words.
            Dim strSql As String = "Insert into tblEducationEmp(ID,[From],[To],[Mode of Training],Graduate,School,Subject,Qualification)"
            strSql = strSql & " values(@ID,@From,@To,@Mode,@Grade,@School,@Subject,@Diploma)"
            Dim mySqlCommand As SqlClient.SqlCommand = New SqlCommand(strSql, mySQLConnection)
            mySqlCommand.Parameters.AddWithValue("@ID", txtID.Text)
            mySqlCommand.Parameters.AddWithValue("@From", txtFrom.Text)
            mySqlCommand.Parameters.AddWithValue("@To", txtTo.Text)
            mySqlCommand.Parameters.AddWithValue("@Mode", txtMode.Text)
            mySqlCommand.Parameters.AddWithValue("@Grade", txtGrade.Text)
            mySqlCommand.Parameters.AddWithValue("@School", txtUniversity.Text)
            mySqlCommand.Parameters.AddWithValue("@Subject", txtSubject.Text)
            mySqlCommand.Parameters.AddWithValue("@Diploma", txtDiploma.Text)
            Try
                mySQLConnection.Open()
                mySqlCommand.ExecuteNonQuery()
            Catch Ex As Exception
                MessageBox.Show(Ex.ToString)
            Finally
                If (mySQLConnection.State = ConnectionState.Open) Then mySQLConnection.Close()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Adds one tblExperienceEmp row for the current ID, with the same empty-ID check and error
    ''' handling as insertedu.
    ''' </summary>
    Private Sub insertexp()
        If txtID.Text = "" Then
            MsgBox("Can not insert data of Experience into tblExperienceEmp without EmployeeNo", MsgBoxStyle.Critical, gsWelcome)
            Exit Sub
        Else
            Dim strSql As String = "Insert into tblExperienceEmp(ID,[From],[To],Company,Address,Position,Department,Salary,[Reasons for Resignation])"
            strSql = strSql & " values(@ID,@From,@To,@Company,@Address,@Position,@Department,@Salary,@Reason)"
            Dim mySqlCommand As SqlClient.SqlCommand = New SqlCommand(strSql, mySQLConnection)
            mySqlCommand.Parameters.AddWithValue("@ID", txtID.Text)
            mySqlCommand.Parameters.AddWithValue("@From", txtExpFrom.Text)
            mySqlCommand.Parameters.AddWithValue("@To", txtExpTo.Text)
            mySqlCommand.Parameters.AddWithValue("@Company", txtCompany.Text)
            mySqlCommand.Parameters.AddWithValue("@Address", txtCompanyAddress.Text)
            mySqlCommand.Parameters.AddWithValue("@Position", txtOldPosition.Text)
            mySqlCommand.Parameters.AddWithValue("@Department", txtOldDepartment.Text)
            mySqlCommand.Parameters.AddWithValue("@Salary", txtoldSalary.Text)
            mySqlCommand.Parameters.AddWithValue("@Reason", txtReason.Text)
            Try
                mySQLConnection.Open()
                mySqlCommand.ExecuteNonQuery()
            Catch Ex As Exception
                MessageBox.Show(Ex.ToString)
            Finally
                If (mySQLConnection.State = ConnectionState.Open) Then mySQLConnection.Close()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Adds one tblFamilyRelationEmp row for the current ID; the DOB column gets the text of the
    ''' txtAge box.
    ''' </summary>
    Private Sub insertfam()
        If txtID.Text = "" Then
            MsgBox("Can not insert data of Family into tblFamilyRelationEmp without EmployeeNo", MsgBoxStyle.Critical, gsWelcome)
            Exit Sub
        Else
            Dim strSql As String = "Insert into tblFamilyRelationEmp(ID,Relation,Name,DOB,Address,Profession )"
            strSql = strSql & " values(@ID,@Relation,@Name,@DOB,@Address,@Profession)"
            Dim mySqlCommand As SqlClient.SqlCommand = New SqlCommand(strSql, mySQLConnection)
            mySqlCommand.Parameters.AddWithValue("@ID", txtID.Text)
            mySqlCommand.Parameters.AddWithValue("@Relation", txtRelation.Text)
            mySqlCommand.Parameters.AddWithValue("@Name", txtFullname.Text)
            mySqlCommand.Parameters.AddWithValue("@DOB", txtAge.Text)
            mySqlCommand.Parameters.AddWithValue("@Address", txtRelationAddress.Text)
            mySqlCommand.Parameters.AddWithValue("@Profession", txtCareer.Text)
            Try
                mySQLConnection.Open()
                mySqlCommand.ExecuteNonQuery()
            Catch Ex As Exception
                MessageBox.Show(Ex.ToString)
            Finally
                If (mySQLConnection.State = ConnectionState.Open) Then mySQLConnection.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Saves the current section's entry and then clears its fields; the fields are cleared even
    ''' when the insert was refused or failed, since the insert helpers handle their own errors.
    ''' </summary>
    Private Sub cmdSaved_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaved.Click
        Select Case selecttype
            Case "EDU"
                insertedu()
                newedu()
            Case "EXP"
                insertexp()
                newexp()
            Case "FAM"
                insertfam()
                newfam()
        End Select
    End Sub
    ''' <summary>
    ''' Applies the same checks and the same tblEmployeeMast insert as the Save button, including
    ''' disabling the ID box afterwards, but does not reload the grid.
    ''' </summary>
    Private Sub insertpersonal()
        Dim strSql
        Dim mySqlCommand As SqlClient.SqlCommand
        If txtID.Text = "" Or txtFName.Text = "" Or txtLName.Text = "" Then
            MsgBox("Please enter ID and Name")
            Exit Sub
        Else
            If txtID.Enabled = False Then
                MsgBox("Please click New button first")
                Exit Sub
            Else
                strSql = "Insert into tblEmployeeMast(ID,Firstname,Lastname,Sex,Birthdate,PlaceofBirth,Pernament,Resident,Ward,District,City,Province,Tel,Salary,Workdate,Marital,Religion,HomeEmail,TitleID1 ,DeptID1,WorkingPlace,ContractType,IDCardNo,DateofIssue,PlaceofIssue,Nationality,Party)"
                strSql = strSql & " values(@ID,@Firstname,@Lastname,@Sex,@Birthdate,@PlaceofBirth,@Pernament,@Resident,@Ward,@District,@City,@Province,@Tel"
                strSql = strSql & ",@Salary,@Workdate,@Marital,@Religion,@HomeEmail,@TitleID1,@DeptID1,@WorkingPlace,@ContractType,@IDCardNo,@DateofIssue,@PlaceofIssue,@Nationality,@Party)"
                mySqlCommand = New SqlCommand(strSql, mySQLConnection)
                mySqlCommand.Parameters.AddWithValue("@ID", txtID.Text)
                mySqlCommand.Parameters.AddWithValue("@Firstname", txtFName.Text)
                mySqlCommand.Parameters.AddWithValue("@Lastname", txtLName.Text)
                mySqlCommand.Parameters.AddWithValue("@Sex", CStr(chkGender.Checked))
                mySqlCommand.Parameters.AddWithValue("@Birthdate", txtDOB.Text)
                mySqlCommand.Parameters.AddWithValue("@PlaceofBirth", txtPOB.Text)
                mySqlCommand.Parameters.AddWithValue("@Pernament", txtPermanent.Text)
                mySqlCommand.Parameters.AddWithValue("@Resident", txtResident.Text)
                mySqlCommand.Parameters.AddWithValue("@Ward", txtWard.Text)
                mySqlCommand.Parameters.AddWithValue("@District", txtDistrict.Text)
                mySqlCommand.Parameters.AddWithValue("@City", txtCity.Text)
                mySqlCommand.Parameters.AddWithValue("@Province", txtProvince.Text)
                mySqlCommand.Parameters.AddWithValue("@Tel", txtTel.Text)
                mySqlCommand.Parameters.AddWithValue("@Salary", txtSalary.Text)
                mySqlCommand.Parameters.AddWithValue("@Workdate", txtHire.Text)
                mySqlCommand.Parameters.AddWithValue("@Marital", CStr(chkMarital.Checked))
                mySqlCommand.Parameters.AddWithValue("@Religion", txtReligion.Text)
                mySqlCommand.Parameters.AddWithValue("@HomeEmail", txtEmail.Text)
                mySqlCommand.Parameters.AddWithValue("@TitleID1", txtPosition.Text)
                mySqlCommand.Parameters.AddWithValue("@DeptID1", txtDepartment.Text)
                mySqlCommand.Parameters.AddWithValue("@WorkingPlace", txtWork.Text)
                mySqlCommand.Parameters.AddWithValue("@ContractType", txtType.Text)
                mySqlCommand.Parameters.AddWithValue("@IDCardNo", txtCard.Text)
                mySqlCommand.Parameters.AddWithValue("@DateofIssue", txtDOI.Text)
                mySqlCommand.Parameters.AddWithValue("@PlaceofIssue", txtPOI.Text)
                mySqlCommand.Parameters.AddWithValue("@Nationality", txtNational.Text)
                mySqlCommand.Parameters.AddWithValue("@Party", txtParty.Text)
                Try
                    mySQLConnection.Open()
                    mySqlCommand.ExecuteNonQuery()
                Catch Ex As Exception
                    MessageBox.Show(Ex.ToString)
                Finally
                    If (mySQLConnection.State = ConnectionState.Open) Then mySQLConnection.Close()
                End Try
                txtID.Enabled = False
            End If
        End If
    End Sub


End Class
