' Maintains the rows of tblTitle (an ID and a description shown as TitleName) through a grid and
' two entry fields. GetData runs on Load and after every save or delete, refilling dsDataSet and
' rebinding dgView, and it also rebuilds sqlDataAdapter2, which Update needs. Insert and delete
' are parameterized commands on the shared MySQLConnection, while edits made directly in the grid
' are written back by Update. Grb1 and Grb2 are toggled so that only one of them shows at a time.
Imports System.Data.SqlClient
Public Class frmTitle

    ''' <summary>
    ''' The shared connection below and each connection GetData creates are built from this string.
    ''' </summary>
    Dim sConnString = gsCon

    ' The MySQLConnection, MySQLDataAdapter, myDataSet,sqlCmdBuilder objects are object instances.
    Dim MySQLConnection As New SqlConnection(sConnString)
    Dim mySQLDataAdapter As New SqlDataAdapter("Select TitleID, Description  as TitleName from tblTitle", _
        MySQLConnection)
    Dim myDataSet As New DataSet
    Dim sqlCmdBuilder As SqlCommandBuilder

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Or evaluates both tests, and text made only of spaces is not caught by either of them.
        If txtID.Text = "" Or txtName.Text = "" Then
            MsgBox(" Please enter Title and Name")
        Else
            ' The command uses the shared connection, which is opened here and closed in Finally;
            ' the state check there means a failed Open is not followed by a second error from
            ' Close.
            Dim cmdToExecute As SqlCommand = New SqlCommand( _
            "Insert into tblTitle(TitleId, Description) Values(@TitleId, @Description)", Me.MySQLConnection)
            cmdToExecute.Parameters.AddWithValue("@TitleId", Me.txtID.Text)
            cmdToExecute.Parameters.AddWithValue("@Description", Me.txtName.Text)
            Try
                MySQLConnection.Open()
                cmdToExecute.ExecuteNonQuery()
                ' The fields are cleared only once the insert went through, so a failed one keeps
                ' what was typed.
                txtID.Text = ""
                txtName.Text = ""
            Catch myerror As Exception
                MessageBox.Show(myerror.ToString) 'display the error message on a dialog box
            Finally
                If (MySQLConnection.State = ConnectionState.Open) Then
                    MySQLConnection.Close()
                End If
            End Try
            ' Reloading lists the new title in the grid that Back returns to.
            GetData()
        End If
    End Sub

    Private Sub RetrieveData()
        Try
            MySQLConnection.Open()

            'Create the CommandBuilder object sqlCmdBuilder
            sqlCmdBuilder = New SqlCommandBuilder(mySQLDataAdapter)

            'Fill the dataset, myDataSet, with table tblTitle
            mySQLDataAdapter.Fill(myDataSet, "tblTitle")

            With dgView
                .DataSource = myDataSet
                .AllowSorting = True
                .AlternatingBackColor = Color.Bisque
                .SetDataBinding(myDataSet, "tblTitle")
            End With
        Catch myerror As Exception
            MessageBox.Show(myerror.ToString)
        Finally
            If (MySQLConnection.State = ConnectionState.Open) Then
                MySQLConnection.Close()
            End If
            If Not myDataSet Is Nothing Then
                myDataSet = Nothing
            End If
        End Try
    End Sub

    Private Sub frmTitle_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetData()
    End Sub
    ''' <summary>
    ''' This holds the grid's rows for the form's whole life, and both Delete and Update read from
    ''' it.
    ''' </summary>
    Private dsDataSet As New DataSet()

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' An empty list has no current row to read.
        If dsDataSet.Tables("tblTitle").Rows.Count = 0 Then Exit Sub
        ' Column 0 of the current grid row holds TitleID because the select lists it first.
        Dim s = dgView.Item(dgView.CurrentCell.RowNumber, 0)
        Dim cmdToExecute As SqlCommand = New SqlCommand("Delete from tblTitle where TitleID=@TitleID", Me.MySQLConnection)
        cmdToExecute.Parameters.AddWithValue("@TitleID", s)

        Try
            MySQLConnection.Open()
            cmdToExecute.ExecuteNonQuery()
        Catch myerror As Exception
            MessageBox.Show(myerror.ToString) 'display the error message on a dialog box
        Finally
            If (MySQLConnection.State = ConnectionState.Open) Then
                MySQLConnection.Close()
            End If
        End Try
        ' The grid is reloaded even when the delete failed.
        GetData()
    End Sub

    Private Sub cmdNew1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew1.Click
        ' The entry fields are blanked whenever Grb1 is shown, so no previous input remains.
        Grb1.Visible = True
        Grb2.Visible = False
        txtID.Text = ""
        txtName.Text = ""
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' This clears the fields but leaves Grb1 showing.
        txtID.Text = ""
        txtName.Text = ""
    End Sub

    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        Grb2.Visible = True
        Grb1.Visible = False
    End Sub
    ''' <summary>
    ''' This is Nothing until GetData first runs, which happens in Load.
    ''' </summary>
    Private sqlDataAdapter2 As SqlDataAdapter

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        Try
            ' Edited, added and removed grid rows are sent using the commands that the builder in
            ' GetData derives from the select; SqlCommandBuilder can only produce update and
            ' delete commands when that select returns a key column.
            sqlDataAdapter2.Update(dsDataSet, "tblTitle")
        Catch ex As Exception
            MessageBox.Show("Error: " + ex.ToString())
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Hiding keeps the form and its loaded data for its next showing.
        Me.Hide()
    End Sub

    Private Sub GetData()
        ' Fill opens and closes this connection by itself.
        Dim connection As SqlConnection = New SqlConnection(sConnString)
        sqlDataAdapter2 = New SqlDataAdapter("Select TitleID,Description as TitleName from tblTitle", connection)
        ' Creating the builder is enough to attach it to the adapter, even though cb is never
        ' read.
        Dim cb = New SqlCommandBuilder(sqlDataAdapter2)
        ' Without Clear, each refill would add the rows again alongside the old ones.
        dsDataSet.Clear()
        sqlDataAdapter2.Fill(dsDataSet, "tblTitle")

        With dgView
            .CaptionText = "Title"
            .AllowSorting = True
            .AlternatingBackColor = Color.Bisque
            .SetDataBinding(dsDataSet, "tblTitle")
        End With

    End Sub

End Class
