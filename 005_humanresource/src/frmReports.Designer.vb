Partial Class frmReports
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lbPeriod As System.Windows.Forms.Label
    Friend WithEvents lbYear As System.Windows.Forms.Label
    Friend WithEvents cmbMonth As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbYear As System.Windows.Forms.ComboBox
    Friend WithEvents csView As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lstReports As System.Windows.Forms.ListBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents optY As System.Windows.Forms.RadioButton
    Friend WithEvents cmbDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents optM As System.Windows.Forms.RadioButton
    Friend WithEvents optQ As System.Windows.Forms.RadioButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.optY = New System.Windows.Forms.RadioButton
        Me.optQ = New System.Windows.Forms.RadioButton
        Me.optM = New System.Windows.Forms.RadioButton
        Me.cmbDepartment = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbYear = New System.Windows.Forms.ComboBox
        Me.lbYear = New System.Windows.Forms.Label
        Me.csView = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lstReports = New System.Windows.Forms.ListBox
        Me.cmbMonth = New System.Windows.Forms.ComboBox
        Me.lbPeriod = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmbMonth, Me.lbPeriod, Me.lstReports, Me.Label3, Me.Label2, Me.btnClose, Me.btnPrint, Me.btnOK, Me.optY, Me.optQ, Me.optM, Me.cmbDepartment, Me.Label1, Me.cmbYear, Me.lbYear})
        Me.GroupBox1.Location = New System.Drawing.Point(8, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(176, 504)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(120, 456)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(48, 24)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "&Close"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(64, 456)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(48, 24)
        Me.btnPrint.TabIndex = 8
        Me.btnPrint.Text = "&Print"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(8, 456)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(48, 24)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "&OK"
        '
        'optY
        '
        Me.optY.Location = New System.Drawing.Point(72, 184)
        Me.optY.Name = "optY"
        Me.optY.Size = New System.Drawing.Size(56, 24)
        Me.optY.TabIndex = 6
        Me.optY.Text = "Yearly"
        '
        'optQ
        '
        Me.optQ.Location = New System.Drawing.Point(72, 160)
        Me.optQ.Name = "optQ"
        Me.optQ.Size = New System.Drawing.Size(64, 24)
        Me.optQ.TabIndex = 5
        Me.optQ.Text = "Quartly"
        '
        'optM
        '
        Me.optM.Checked = True
        Me.optM.Location = New System.Drawing.Point(72, 136)
        Me.optM.Name = "optM"
        Me.optM.Size = New System.Drawing.Size(64, 24)
        Me.optM.TabIndex = 4
        Me.optM.TabStop = True
        Me.optM.Text = "Monthly"
        '
        'cmbDepartment
        '
        Me.cmbDepartment.Location = New System.Drawing.Point(72, 88)
        Me.cmbDepartment.Name = "cmbDepartment"
        Me.cmbDepartment.Size = New System.Drawing.Size(72, 21)
        Me.cmbDepartment.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Department"
        '
        'cmbYear
        '
        Me.cmbYear.Location = New System.Drawing.Point(72, 56)
        Me.cmbYear.Name = "cmbYear"
        Me.cmbYear.Size = New System.Drawing.Size(72, 21)
        Me.cmbYear.TabIndex = 1
        '
        'lbYear
        '
        Me.lbYear.Location = New System.Drawing.Point(8, 56)
        Me.lbYear.Name = "lbYear"
        Me.lbYear.Size = New System.Drawing.Size(64, 16)
        Me.lbYear.TabIndex = 0
        Me.lbYear.Text = "Year"
        '
        'csView
        '
        Me.csView.ActiveViewIndex = -1
        Me.csView.Location = New System.Drawing.Point(192, 0)
        Me.csView.Name = "csView"
        Me.csView.ReportSource = Nothing
        Me.csView.Size = New System.Drawing.Size(584, 504)
        Me.csView.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 16)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Period Option"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 216)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Report Name"
        '
        'lstReports
        '
        Me.lstReports.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstReports.Location = New System.Drawing.Point(8, 232)
        Me.lstReports.Name = "lstReports"
        Me.lstReports.Size = New System.Drawing.Size(160, 197)
        Me.lstReports.TabIndex = 12
        '
        'cmbMonth
        '
        Me.cmbMonth.Location = New System.Drawing.Point(72, 24)
        Me.cmbMonth.Name = "cmbMonth"
        Me.cmbMonth.Size = New System.Drawing.Size(72, 21)
        Me.cmbMonth.TabIndex = 14
        '
        'lbPeriod
        '
        Me.lbPeriod.Location = New System.Drawing.Point(8, 24)
        Me.lbPeriod.Name = "lbPeriod"
        Me.lbPeriod.Size = New System.Drawing.Size(64, 16)
        Me.lbPeriod.TabIndex = 13
        Me.lbPeriod.Text = "Month"
        '
        'frmReports
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(784, 517)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.csView, Me.GroupBox1})
        Me.Name = "frmReports"
        Me.Text = "HumanResource Reports"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
