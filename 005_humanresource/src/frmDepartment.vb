' Keeps the department list in tblDepartment and lets the user add, delete and edit departments
' through a grid and an entry panel. GetData loads every department into dsDataSet and binds the
' grid to it. It runs on Load and again after each insert or delete, so the grid matches the
' table. Save and Delete each run a parameterized command on the shared form connection, which
' they open and close around each call. Update writes grid edits back through the adapter that
' GetData built most recently. New1 and Back switch which group box is visible.
Imports System.Data.SqlClient
Public Class frmDepartment

    Dim sConnString = gsCon
    Dim mySQLConnection As New SqlConnection(sConnString)
    Dim mySQLDataAdapter As SqlDataAdapter = New SqlDataAdapter("Select Dept, Name  as DepartmentName from tblDepartment", mySQLConnection)
    Dim myDataSet As New DataSet
    Dim sqlCmdBuilder As SqlCommandBuilder
    Dim sqlDataAdapter2 As SqlDataAdapter
    Dim dsDataSet As New DataSet

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' If either box is empty, nothing is sent to the database.
        If (txtID.Text = "" Or txtName.Text = "") Then
            MsgBox(" Please enter DepartmentNo and Name")
        Else
            Dim mySQLCommand As SqlCommand = New SqlCommand("Insert into tblDepartment(Dept, Name) Values(@Dept, @Name)", mySQLConnection)
            ' The text box values go in as parameters, so what the user typed is never pasted into
            ' the SQL text.
            mySQLCommand.Parameters.AddWithValue("@Dept", txtID.Text)
            mySQLCommand.Parameters.AddWithValue("@Name", txtName.Text)
            Try
                mySQLConnection.Open()
                mySQLCommand.ExecuteNonQuery()
                ' The boxes are cleared only once the insert went through, so a failed one keeps
                ' what was typed.
                txtID.Text = ""
                txtName.Text = ""
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            Finally
                ' Closing in Finally leaves the shared connection closed whether or not the
                ' command succeeded. The next button's Open would throw on a connection that is
                ' already open.
                If mySQLConnection.State = ConnectionState.Open Then mySQLConnection.Close()
            End Try

            ' Reloading lists the new department in the grid that Back returns to.
            GetData()
        End If
    End Sub
    Private Sub RetrieveData()
        Try

            mySQLConnection.Open()
            sqlCmdBuilder = New SqlCommandBuilder(mySQLDataAdapter)
            mySQLDataAdapter.Fill(myDataSet, "tblDepartment")

            With dgView
                .DataSource = myDataSet
                .AllowSorting = True
                .AlternatingBackColor = Color.Bisque
                .SetDataBinding(myDataSet, "tblDepartment")
            End With
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            If mySQLConnection.State = ConnectionState.Open Then mySQLConnection.Close()
            If Not myDataSet Is Nothing Then myDataSet = Nothing
        End Try
    End Sub
    Private Sub frmDepartment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        GetData()

    End Sub
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' An empty list has no current row to read.
        If dsDataSet.Tables("tblDepartment").Rows.Count = 0 Then Exit Sub
        ' Column 0 holds Dept because the select lists Dept first. The value comes from the row
        ' that holds the grid's current cell.
        Dim field0 = dgView.Item(dgView.CurrentCell.RowNumber, 0)
        Dim mySQLCommand As SqlCommand = New SqlCommand("Delete from tblDepartment where Dept=@Dept", mySQLConnection)
        mySQLCommand.Parameters.AddWithValue("@Dept", field0)
        Try
            mySQLConnection.Open()
            mySQLCommand.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            If mySQLConnection.State = ConnectionState.Open Then mySQLConnection.Close()
        End Try

        ' Reloading drops the deleted row from the grid.
        GetData()

    End Sub

    Private Sub cmdNew1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew1.Click
        ' Shows the entry group, hides the grid group and empties the boxes for a new department.
        Grb1.Visible = True
        Grb2.Visible = False
        txtID.Text = ""
        txtName.Text = ""
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' Empties the boxes but leaves the entry group on screen.
        txtID.Text = ""
        txtName.Text = ""
    End Sub

    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        Grb2.Visible = True
        Grb1.Visible = False
    End Sub

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        Try
            ' Writes the inserts, edits and deletes made in the bound table back to the database.
            ' The statements come from the SqlCommandBuilder that GetData attached to this
            ' adapter.
            sqlDataAdapter2.Update(dsDataSet, "tblDepartment")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.ToString)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Hiding keeps this form instance and its loaded data, so it can be shown again as it was.
        Me.Hide()
    End Sub
    Private Sub GetData()


        ' GetData uses its own connection. Fill opens and closes a closed connection by itself.
        Dim SqlConnection2 As New SqlConnection(sConnString)
        sqlDataAdapter2 = New SqlDataAdapter("Select Dept,Name as DepartmentName from tblDepartment", SqlConnection2)
        Dim scmd As New SqlCommandBuilder(sqlDataAdapter2)
        ' The load query sets no primary key, so without this Clear each reload would add a second
        ' copy of every row.
        dsDataSet.Clear()
        sqlDataAdapter2.Fill(dsDataSet, "tblDepartment")
        With dgView
            .CaptionText = "Department"
            .AllowSorting = True
            .AlternatingBackColor = Color.Bisque
            ' The grid binds to the table by name, so reloads into the same dsDataSet table show
            ' up in the grid.
            .SetDataBinding(dsDataSet, "tblDepartment")
        End With

    End Sub
End Class
