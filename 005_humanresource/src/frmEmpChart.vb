Public Class frmEmpChart

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmEmpChart_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataChart()
    End Sub
    Private Sub DataChart()
        Dim a(,) As Object = New Object(4, 3) {}
        Dim cmd As SqlClient.SqlCommand
        Dim accCon As SqlClient.SqlConnection = New SqlClient.SqlConnection(gsCon)
        Dim inti As Integer

        'Read from Employee Master Database
        cmd = New SqlClient.SqlCommand("Select DeptID,Count(DeptID) as No " _
         + "from tblEmployeeMast Group by DeptID", accCon)
        'insert the data to the chart data
        accCon.Open()
        Try
            ' Counts the groups as Group by makes them, employees without a department among them.
            inti = ReturnNo("select count(*) as No from (select distinct deptid from tblemployeemast) as d")

            ' Size the array to one row per department, with column 0 taking the DeptID and column 1
            ' its staff count.
            ReDim a(inti - 1, 1)
            ' The same counter now serves as the row index while the reader fills the array.
            inti = 0
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader()
            While dr.Read()
                a(inti, 0) = Convert.ToString(dr(0))
                a(inti, 1) = dr.GetInt32(1)
                inti = inti + 1
            End While
            MSChart.ChartData = a
            dr.Close()
        Finally
            accCon.Close()
        End Try
    End Sub
End Class
