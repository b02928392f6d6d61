''' <summary>
''' Lets the user pick a monthly, quarterly or yearly report from the database and view it in a
''' report viewer. The period radio buttons refill the period list and the report list. On OK, the
''' report file name is taken from the selected list item, a matching stored procedure is run with
''' the chosen period, the contract values and the period type, and the viewer then loads that file
''' from ReportFolder. Print loads the same file without running the procedure.
''' </summary>
Public Class frmReports

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

   '*******************************************Routines*********************************************
   
    Dim lsMonth = Strings.Right(gsCurrentMonth, 4)
    ' The folder that OK and Print both take the report files from.
    Const ReportFolder As String = "c:\humanresource\humanresource\"

    ''' <summary>
    ''' "M" fills 01 to 12 and "Q" fills 01 to 04, each padded to two digits (7 becomes "07"). Any
    ''' other code leaves the list empty.
    ''' </summary>
    Private Sub getPeriod(ByVal strPeriod As String)
        cmbMonth.Items.Clear()
        Select Case strPeriod
            Case "M"
                For sMonth As Integer = 1 To 12
                    cmbMonth.Items.Add(Strings.Right("0" & CStr(sMonth), 2))
                Next
            Case "Q"
                For sMonth As Integer = 1 To 4
                    cmbMonth.Items.Add(Strings.Right("0" & CStr(sMonth), 2))
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Appends the first column of each department row without clearing the list first; only the
    ''' Load handler calls it.
    ''' </summary>
    Private Sub LoadDept()
        Dim Cn As New SqlClient.SqlConnection(mdHR.gsCon)
        Dim Cmd As New SqlClient.SqlCommand("Select * from tblDepartment ", Cn)
        Dim dr As SqlClient.SqlDataReader

        Cn.Open()
        dr = Cmd.ExecuteReader
        While dr.Read
            cmbDepartment.Items.Add(dr.GetString(0))
        End While
        dr.Close()
        Cn.Close()
    End Sub

    ''' <summary>
    ''' Each item reads "reportname-filename". OK and Print rely on this shape, taking the file name
    ''' as the text after the first hyphen.
    ''' </summary>
    Private Sub LoadReport(ByVal lsType As String)
        lstReports.Items.Clear()
        Dim Cn As New SqlClient.SqlConnection(mdHR.gsCon)
        Dim Cmd As New SqlClient.SqlCommand("Select reportname,filename from tblReport where active=1 and Type=@Type", Cn)
        Dim dr As SqlClient.SqlDataReader
        Cmd.Parameters.AddWithValue("@Type", lsType)

        Cn.Open()
        dr = Cmd.ExecuteReader
        While dr.Read
            lstReports.Items.Add(dr.GetString(0) & "-" & dr.GetString(1))
        End While
        dr.Close()
        Cn.Close()
    End Sub

    Private Sub frmReports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sYear As Int16
        LoadDept()
        getPeriod("M")
        LoadReport("M")
        ' Offers every year from 1990 up to and including the current one.
        For sYear = 1990 To Year(Today)
            cmbYear.Items.Add(sYear)
        Next
    End Sub

    Private Sub optM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optM.CheckedChanged
        If optM.Checked = True Then
            getPeriod("M")
            LoadReport("M")
            cmbMonth.Visible = True
            lbPeriod.Visible = True
        End If
    End Sub

    Private Sub optQ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optQ.CheckedChanged
        If optQ.Checked = True Then
            getPeriod("Q")
            LoadReport("Q")
            cmbMonth.Visible = True
            lbPeriod.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Yearly reports need no month or quarter, so the period picker is hidden and only the year is
    ''' sent.
    ''' </summary>
    Private Sub optY_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optY.CheckedChanged
        If optY.Checked = True Then
            cmbMonth.Visible = False
            lbPeriod.Visible = False
            LoadReport("Y")
        End If
    End Sub

    ''' <summary>
    ''' Doubles each embedded single quote and wraps the text in quotes, so O'Brien becomes
    ''' 'O''Brien' inside the SQL text.
    ''' </summary>
    Private Function QuoteLiteral(ByVal value As Object) As String
        Return "'" & Replace(CStr(value), "'", "''") & "'"
    End Function

    ''' <summary>
    ''' Matches the file name case-insensitively to choose the procedure and its arguments. ec.rpt
    ''' and ad.rpt run the same procedure.
    ''' </summary>
    Private Sub Process(ByVal OptName As String, ByVal OptPeriod As String, ByVal optType As String)
        Dim sSql As String
        Select Case LCase(OptName)
            Case "el.rpt"
                'Employees by location
                sSql = "sp_emplist " & QuoteLiteral(OptPeriod) & "," & QuoteLiteral(mdHR.gsContract1) & "," & QuoteLiteral(gsContract2) & "," & QuoteLiteral(gsContract3) & "," & QuoteLiteral(optType)

            Case "eld.rpt"
                'Employees by location & Department
                sSql = "sp_empdept " & QuoteLiteral(OptPeriod) & "," & QuoteLiteral(cmbDepartment.SelectedItem) & "," & QuoteLiteral(gsContract1) & "," & QuoteLiteral(gsContract2) & "," & QuoteLiteral(gsContract3) & "," & QuoteLiteral(optType)

            Case "er.rpt"
                'Employee Review
                sSql = "sp_empreview " & QuoteLiteral(OptPeriod) & "," & QuoteLiteral(mdHR.gsContract1) & "," & QuoteLiteral(gsContract2) & "," & QuoteLiteral(gsContract3) & "," & QuoteLiteral(optType)

            Case "ec.rpt"
                'Employee Labour Cost
                sSql = "sp_emplabourchange " & QuoteLiteral(OptPeriod) & "," & QuoteLiteral(optType)

            Case "ad.rpt"
                'Employee Labour Cost
                sSql = "sp_emplabourchange " & QuoteLiteral(OptPeriod) & "," & QuoteLiteral(optType)

            Case "sd.rpt"
                sSql = "sp_empdistribution " & QuoteLiteral(OptPeriod)

            Case Else
                ' No report chosen, or one without a procedure: nothing to run or show.
                Exit Sub

        End Select
        MsgBox(CurDir())
        ' The procedure runs to completion before the viewer is pointed at the file and refreshed.
        mdHR.doSQL(sSql)
        csView.ReportSource = ReportFolder & OptName
        csView.RefreshReport()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If optY.Checked = True Then
            ' Right(item, Len - InStr) keeps the text after the first hyphen. For "Review-er.rpt",
            ' the length is 13 and the hyphen is at 7, so the last 6 characters give "er.rpt".
            ' Yearly reports pass the year alone as the period.
            Process(Strings.Right(lstReports.SelectedItem, Len(lstReports.SelectedItem) - (InStr(lstReports.SelectedItem, "-"))), cmbYear.SelectedItem, "Y")
        ElseIf optM.Checked = True Then
            ' The monthly period is sent as month/year, for example "03/2020".
            Process(Strings.Right(lstReports.SelectedItem, Len(lstReports.SelectedItem) - (InStr(lstReports.SelectedItem, "-"))), cmbMonth.SelectedItem & "/" & cmbYear.SelectedItem, "M")
        Else
            ' Reached when neither the yearly nor the monthly option is checked. The period takes
            ' the same shape, with the quarter number in place of the month, such as "02/2020".
            Process(Strings.Right(lstReports.SelectedItem, Len(lstReports.SelectedItem) - (InStr(lstReports.SelectedItem, "-"))), cmbMonth.SelectedItem & "/" & cmbYear.SelectedItem, "Q")
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Shows the report without running its stored procedure first; with none chosen there is
        ' nothing to show.
        If lstReports.SelectedIndex < 0 Then Exit Sub
        csView.ReportSource = ReportFolder & Strings.Right(lstReports.SelectedItem, Len(lstReports.SelectedItem) - (InStr(lstReports.SelectedItem, "-")))
        csView.RefreshReport()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Hides the form rather than closing it, so the instance keeps its current selections.
        Me.Hide()
    End Sub

End Class
