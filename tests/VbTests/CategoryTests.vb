Imports System.Reflection
Imports System.Windows.Forms
Imports humanresource
Imports Xunit

''' <summary>Titles and Departments: the same grid, boxes and buttons on their own tables.</summary>
Public Class CategoryTests
    ''' <summary>
    ''' xUnit builds a new instance for every test, so mdHR.Main runs before each test and before
    ''' any form is created.
    ''' </summary>
    Public Sub New()
        mdHR.Main()
    End Sub

    ''' <summary>
    ''' Searches nested controls too and takes the first match; if no control has the name, the
    ''' index 0 throws.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Gives the texts of the message boxes or windows that opened during the click, each closed;
    ''' an empty list means the click showed nothing.
    ''' </summary>
    Private Shared Function Click(ByVal form As Form, ByVal button As String) As List(Of String)
        Return ClosedDuring(Sub() Find(Of Button)(form, button).PerformClick())
    End Function

    ''' <summary>
    ''' Drives one category form through add, list, edit and delete; table, key and name are the
    ''' table, its key column and its text column, used both in the SQL and to find the row in the
    ''' grid's DataSet.
    ''' </summary>
    Private Sub CheckCategory(ByVal create As Func(Of Form), ByVal table As String, ByVal key As String, ByVal name As String, ByVal emptyMessage As String)
        ' NewKey gives "Z" plus 9 hex digits, 10 characters, so the row never meets an existing
        ' key.
        Dim id As String = Db.NewKey("Z")
        Dim nameSql As String = "select " & name & " from " & table & " where " & key & "=@p0"
        Dim form = create()
        form.Show()
        ' SqlConnection1 is non-public, so reflection reads it to check the designer's connection
        ' uses gsCon.
        Assert.Equal(gsCon, form.GetType().GetProperty("SqlConnection1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form).ConnectionString)
        Click(form, "cmdNew1")
        ' Saving with empty boxes must show exactly the form's own message, including its leading
        ' space.
        Assert.Equal({emptyMessage}, Click(form, "cmdSave"))

        Find(Of TextBox)(form, "txtID").Text = id
        Find(Of TextBox)(form, "txtName").Text = "Added"
        Assert.Empty(Click(form, "cmdSave"))
        ' A successful save clears both boxes; joining them checks both at once.
        Assert.Equal("", Find(Of TextBox)(form, "txtID").Text & Find(Of TextBox)(form, "txtName").Text)
        Assert.Equal("Added", Db.Scalar(nameSql, id))
        Click(form, "cmdBack")
        ' After Back, the list's DataSet must hold the new row exactly once.
        Assert.Single(CType(Find(Of DataGrid)(form, "dgView").DataSource, DataSet).Tables(table).Select(key & "='" & id & "'"))
        form.Close()

        form = create()
        form.Show()
        Dim grid = Find(Of DataGrid)(form, "dgView")
        Dim rows = CType(grid.DataSource, DataSet).Tables(table)
        ' A freshly opened form loads every row of the table.
        Assert.Equal(CInt(Db.Scalar("select count(*) from " & table)), rows.Rows.Count)
        ' The row's position in the DataTable is used below as the grid row for Delete.
        Dim row As Integer = rows.Rows.IndexOf(rows.Select(key & "='" & id & "'")(0))

        ' Column 1 is edited in the bound table itself; Update must write that change.
        rows.Rows(row)(1) = "Edited"
        Assert.Empty(Click(form, "cmdUpdate"))
        Assert.Equal("Edited", Db.Scalar(nameSql, id))

        ' Delete acts on the row of the current cell.
        grid.CurrentCell = New DataGridCell(row, 0)
        Assert.Empty(Click(form, "cmdDelete"))
        ' Scalar gives Nothing when no row matches, so the delete reached the database; the next
        ' line checks the DataSet too.
        Assert.Null(Db.Scalar(nameSql, id))
        Assert.Empty(rows.Select(key & "='" & id & "'"))
        form.Close()
    End Sub

    <Fact>
    Public Sub TitlesListAddEditAndDelete()
        ' Titles use tblTitle keyed by TitleID, with Description as the text.
        CheckCategory(Function() New frmTitle, "tblTitle", "TitleID", "Description", " Please enter Title and Name")
    End Sub

    <Fact>
    Public Sub DepartmentsListAddEditAndDelete()
        ' Departments use tblDepartment keyed by Dept, with Name as the text.
        CheckCategory(Function() New frmDepartment, "tblDepartment", "Dept", "Name", " Please enter DepartmentNo and Name")
    End Sub
End Class
