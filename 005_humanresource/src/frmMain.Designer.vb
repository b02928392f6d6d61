Partial Public Class frmMain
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

    Friend WithEvents mnCatDepartment As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnPCha As System.Windows.Forms.MenuItem
    Friend WithEvents mnPPro As System.Windows.Forms.MenuItem
    Friend WithEvents StatusBar As System.Windows.Forms.StatusBar
    Friend WithEvents mnPDec As System.Windows.Forms.MenuItem
    Friend WithEvents mnPInc As System.Windows.Forms.MenuItem
    Friend WithEvents mnData As System.Windows.Forms.MenuItem
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents mnPFem As System.Windows.Forms.MenuItem
    Friend WithEvents mnPEmp As System.Windows.Forms.MenuItem
    Friend WithEvents mnYCha As System.Windows.Forms.MenuItem
    Friend WithEvents mnPRev As System.Windows.Forms.MenuItem
    Friend WithEvents mnYRev As System.Windows.Forms.MenuItem
    Friend WithEvents mnMenu As System.Windows.Forms.MainMenu
    Friend WithEvents A As System.Windows.Forms.StatusBarPanel
    Friend WithEvents B As System.Windows.Forms.StatusBarPanel
    Friend WithEvents C As System.Windows.Forms.StatusBarPanel
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnYPro As System.Windows.Forms.MenuItem
    Friend WithEvents mnApplication As System.Windows.Forms.MenuItem
    Friend WithEvents mnSystems As System.Windows.Forms.MenuItem
    Friend WithEvents mnEmployee As System.Windows.Forms.MenuItem
    Friend WithEvents mnYDec As System.Windows.Forms.MenuItem
    Friend WithEvents mnTraining As System.Windows.Forms.MenuItem
    Friend WithEvents mnPromotion As System.Windows.Forms.MenuItem
    Friend WithEvents mnReport As System.Windows.Forms.MenuItem
    Friend WithEvents mnCat As System.Windows.Forms.MenuItem
    Friend WithEvents mnYInc As System.Windows.Forms.MenuItem
    Friend WithEvents mnCatTitle As System.Windows.Forms.MenuItem
    Friend WithEvents mnYFem As System.Windows.Forms.MenuItem
    Friend WithEvents mnEmpReg As System.Windows.Forms.MenuItem
    Friend WithEvents mnEmpLea As System.Windows.Forms.MenuItem
    Friend WithEvents mnEmpCon As System.Windows.Forms.MenuItem
    Friend WithEvents mnYEmp As System.Windows.Forms.MenuItem
    Friend WithEvents mnEmpPay As System.Windows.Forms.MenuItem
    Friend WithEvents mnEmpLay As System.Windows.Forms.MenuItem
    Friend WithEvents mnEmpChart As System.Windows.Forms.MenuItem
    Friend WithEvents mnCatLeave As System.Windows.Forms.MenuItem
    Friend WithEvents mnRQ As System.Windows.Forms.MenuItem
    Friend WithEvents mnQCha As System.Windows.Forms.MenuItem
    Friend WithEvents mnRY As System.Windows.Forms.MenuItem
    Friend WithEvents mnRM As System.Windows.Forms.MenuItem
    Friend WithEvents mnRP As System.Windows.Forms.MenuItem
    Friend WithEvents mnQRev As System.Windows.Forms.MenuItem
    Friend WithEvents mnMPro As System.Windows.Forms.MenuItem
    Friend WithEvents mnMIDT As System.Windows.Forms.MenuItem
    Friend WithEvents mnMCha As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnMSum As System.Windows.Forms.MenuItem
    Friend WithEvents mnMDet As System.Windows.Forms.MenuItem
    Friend WithEvents mnQEmp As System.Windows.Forms.MenuItem
    Friend WithEvents mnQFem As System.Windows.Forms.MenuItem
    Friend WithEvents E As System.Windows.Forms.StatusBarPanel
    Friend WithEvents mnQPro As System.Windows.Forms.MenuItem
    Friend WithEvents mnQInc As System.Windows.Forms.MenuItem
    Friend WithEvents mnQDec As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.StatusBar = New System.Windows.Forms.StatusBar()
        Me.A = New System.Windows.Forms.StatusBarPanel()
        Me.B = New System.Windows.Forms.StatusBarPanel()
        Me.C = New System.Windows.Forms.StatusBarPanel()
        Me.E = New System.Windows.Forms.StatusBarPanel()
        Me.mnMenu = New System.Windows.Forms.MainMenu()
        Me.mnSystems = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.mnApplication = New System.Windows.Forms.MenuItem()
        Me.mnEmployee = New System.Windows.Forms.MenuItem()
        Me.mnEmpReg = New System.Windows.Forms.MenuItem()
        Me.mnEmpLea = New System.Windows.Forms.MenuItem()
        Me.mnEmpCon = New System.Windows.Forms.MenuItem()
        Me.mnEmpPay = New System.Windows.Forms.MenuItem()
        Me.mnEmpLay = New System.Windows.Forms.MenuItem()
        Me.mnEmpChart = New System.Windows.Forms.MenuItem()
        Me.mnTraining = New System.Windows.Forms.MenuItem()
        Me.mnPromotion = New System.Windows.Forms.MenuItem()
        Me.mnReport = New System.Windows.Forms.MenuItem()
        Me.mnData = New System.Windows.Forms.MenuItem()
        Me.mnRM = New System.Windows.Forms.MenuItem()
        Me.mnMPro = New System.Windows.Forms.MenuItem()
        Me.mnMIDT = New System.Windows.Forms.MenuItem()
        Me.mnMCha = New System.Windows.Forms.MenuItem()
        Me.mnMSum = New System.Windows.Forms.MenuItem()
        Me.mnMDet = New System.Windows.Forms.MenuItem()
        Me.mnRQ = New System.Windows.Forms.MenuItem()
        Me.mnQEmp = New System.Windows.Forms.MenuItem()
        Me.mnQFem = New System.Windows.Forms.MenuItem()
        Me.mnQPro = New System.Windows.Forms.MenuItem()
        Me.mnQInc = New System.Windows.Forms.MenuItem()
        Me.mnQDec = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.mnQRev = New System.Windows.Forms.MenuItem()
        Me.mnQCha = New System.Windows.Forms.MenuItem()
        Me.mnRY = New System.Windows.Forms.MenuItem()
        Me.mnYEmp = New System.Windows.Forms.MenuItem()
        Me.mnYFem = New System.Windows.Forms.MenuItem()
        Me.mnYPro = New System.Windows.Forms.MenuItem()
        Me.mnYInc = New System.Windows.Forms.MenuItem()
        Me.mnYDec = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.mnYRev = New System.Windows.Forms.MenuItem()
        Me.mnYCha = New System.Windows.Forms.MenuItem()
        Me.mnRP = New System.Windows.Forms.MenuItem()
        Me.mnPEmp = New System.Windows.Forms.MenuItem()
        Me.mnPFem = New System.Windows.Forms.MenuItem()
        Me.mnPPro = New System.Windows.Forms.MenuItem()
        Me.mnPInc = New System.Windows.Forms.MenuItem()
        Me.mnPDec = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.mnPRev = New System.Windows.Forms.MenuItem()
        Me.mnPCha = New System.Windows.Forms.MenuItem()
        Me.mnCat = New System.Windows.Forms.MenuItem()
        Me.mnCatTitle = New System.Windows.Forms.MenuItem()
        Me.mnCatDepartment = New System.Windows.Forms.MenuItem()
        Me.mnCatLeave = New System.Windows.Forms.MenuItem()
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        CType(Me.A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusBar
        '
        Me.StatusBar.Location = New System.Drawing.Point(0, 301)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.A, Me.B, Me.C, Me.E})
        Me.StatusBar.ShowPanels = True
        Me.StatusBar.Size = New System.Drawing.Size(600, 24)
        Me.StatusBar.TabIndex = 0
        Me.StatusBar.Text = "Ready..."
        '
        'A
        '
        Me.A.Text = "Ready..."
        Me.A.ToolTipText = "Ready to process anything"
        '
        'B
        '
        Me.B.Text = "Human Resource"
        '
        'C
        '
        Me.C.Text = "Email: support@company.example Tel:000 0000 000"
        Me.C.Width = 300
        '
        'E
        '
        Me.E.Text = "Today: 10-July-2002"
        Me.E.Width = 150
        '
        'mnMenu
        '
        Me.mnMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnSystems, Me.mnApplication, Me.mnEmployee, Me.mnTraining, Me.mnPromotion, Me.mnReport, Me.mnCat})
        '
        'mnSystems
        '
        Me.mnSystems.Index = 0
        Me.mnSystems.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem7, Me.MenuItem8, Me.MenuItem9})
        Me.mnSystems.Text = "&Systems"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 0
        Me.MenuItem7.Text = "&Configuration"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 1
        Me.MenuItem8.Text = "Ex&port to Excell"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 2
        Me.MenuItem9.Text = "&Exit"
        '
        'mnApplication
        '
        Me.mnApplication.Index = 1
        Me.mnApplication.Text = "&Applications"
        '
        'mnEmployee
        '
        Me.mnEmployee.Index = 2
        Me.mnEmployee.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnEmpReg, Me.mnEmpLea, Me.mnEmpCon, Me.mnEmpPay, Me.mnEmpLay, Me.mnEmpChart})
        Me.mnEmployee.Text = "&Employees"
        '
        'mnEmpReg
        '
        Me.mnEmpReg.Index = 0
        Me.mnEmpReg.Text = "&Registration"
        '
        'mnEmpLea
        '
        Me.mnEmpLea.Index = 1
        Me.mnEmpLea.Text = "&Leaving"
        '
        'mnEmpCon
        '
        Me.mnEmpCon.Index = 2
        Me.mnEmpCon.Text = "&Contracts"
        '
        'mnEmpPay
        '
        Me.mnEmpPay.Index = 3
        Me.mnEmpPay.Text = "&Payroll"
        '
        'mnEmpLay
        '
        Me.mnEmpLay.Index = 4
        Me.mnEmpLay.Text = "&Layout"
        '
        'mnEmpChart
        '
        Me.mnEmpChart.Index = 5
        Me.mnEmpChart.Text = "&Chart"
        '
        'mnTraining
        '
        Me.mnTraining.Index = 3
        Me.mnTraining.Text = "&Training"
        '
        'mnPromotion
        '
        Me.mnPromotion.Index = 4
        Me.mnPromotion.Text = "&Promotion"
        '
        'mnReport
        '
        Me.mnReport.Index = 5
        Me.mnReport.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnData, Me.mnRM, Me.mnRQ, Me.mnRY, Me.mnRP})
        Me.mnReport.Text = "&Reports"
        '
        'mnData
        '
        Me.mnData.Index = 0
        Me.mnData.Text = "Data Processing"
        '
        'mnRM
        '
        Me.mnRM.Index = 1
        Me.mnRM.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnMPro, Me.mnMIDT, Me.mnMCha, Me.mnMSum, Me.mnMDet})
        Me.mnRM.Text = "&Monthly"
        '
        'mnMPro
        '
        Me.mnMPro.Index = 0
        Me.mnMPro.Text = "&Probations"
        '
        'mnMIDT
        '
        Me.mnMIDT.Index = 1
        Me.mnMIDT.Text = "&Increasing - Dedcution - Transfer"
        '
        'mnMCha
        '
        Me.mnMCha.Index = 2
        Me.mnMCha.Text = "&Monthly Change"
        '
        'mnMSum
        '
        Me.mnMSum.Index = 3
        Me.mnMSum.Text = "Manpower &Summary"
        '
        'mnMDet
        '
        Me.mnMDet.Index = 4
        Me.mnMDet.Text = "Manpower &Detail"
        '
        'mnRQ
        '
        Me.mnRQ.Index = 2
        Me.mnRQ.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnQEmp, Me.mnQFem, Me.mnQPro, Me.mnQInc, Me.mnQDec, Me.MenuItem1, Me.mnQRev, Me.mnQCha})
        Me.mnRQ.Text = "&Quarterly"
        '
        'mnQEmp
        '
        Me.mnQEmp.Index = 0
        Me.mnQEmp.Text = "&Employees"
        '
        'mnQFem
        '
        Me.mnQFem.Index = 1
        Me.mnQFem.Text = "&Females"
        '
        'mnQPro
        '
        Me.mnQPro.Index = 2
        Me.mnQPro.Text = "&Probations"
        '
        'mnQInc
        '
        Me.mnQInc.Index = 3
        Me.mnQInc.Text = "&Increasing"
        '
        'mnQDec
        '
        Me.mnQDec.Index = 4
        Me.mnQDec.Text = "&Dedcution"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 5
        Me.MenuItem1.Text = "-"
        '
        'mnQRev
        '
        Me.mnQRev.Index = 6
        Me.mnQRev.Text = "Quartlyer &Review "
        '
        'mnQCha
        '
        Me.mnQCha.Index = 7
        Me.mnQCha.Text = "Quartlyer Change"
        '
        'mnRY
        '
        Me.mnRY.Index = 3
        Me.mnRY.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnYEmp, Me.mnYFem, Me.mnYPro, Me.mnYInc, Me.mnYDec, Me.MenuItem2, Me.mnYRev, Me.mnYCha})
        Me.mnRY.Text = "&Yearly"
        '
        'mnYEmp
        '
        Me.mnYEmp.Index = 0
        Me.mnYEmp.Text = "&Employees"
        '
        'mnYFem
        '
        Me.mnYFem.Index = 1
        Me.mnYFem.Text = "&Females"
        '
        'mnYPro
        '
        Me.mnYPro.Index = 2
        Me.mnYPro.Text = "&Probations"
        '
        'mnYInc
        '
        Me.mnYInc.Index = 3
        Me.mnYInc.Text = "&Increasing"
        '
        'mnYDec
        '
        Me.mnYDec.Index = 4
        Me.mnYDec.Text = "&Deduction"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 5
        Me.MenuItem2.Text = "-"
        '
        'mnYRev
        '
        Me.mnYRev.Index = 6
        Me.mnYRev.Text = "Yearly &Review"
        '
        'mnYCha
        '
        Me.mnYCha.Index = 7
        Me.mnYCha.Text = "Yearly Change"
        '
        'mnRP
        '
        Me.mnRP.Index = 4
        Me.mnRP.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnPEmp, Me.mnPFem, Me.mnPPro, Me.mnPInc, Me.mnPDec, Me.MenuItem3, Me.mnPRev, Me.mnPCha})
        Me.mnRP.Text = "&Period"
        '
        'mnPEmp
        '
        Me.mnPEmp.Index = 0
        Me.mnPEmp.Text = "&Employees"
        '
        'mnPFem
        '
        Me.mnPFem.Index = 1
        Me.mnPFem.Text = "&Females"
        '
        'mnPPro
        '
        Me.mnPPro.Index = 2
        Me.mnPPro.Text = "&Probations"
        '
        'mnPInc
        '
        Me.mnPInc.Index = 3
        Me.mnPInc.Text = "&Increasing"
        '
        'mnPDec
        '
        Me.mnPDec.Index = 4
        Me.mnPDec.Text = "&Deduction"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 5
        Me.MenuItem3.Text = "-"
        '
        'mnPRev
        '
        Me.mnPRev.Index = 6
        Me.mnPRev.Text = "&Review by Period"
        '
        'mnPCha
        '
        Me.mnPCha.Index = 7
        Me.mnPCha.Text = "&Change by Period"
        '
        'mnCat
        '
        Me.mnCat.Index = 6
        Me.mnCat.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnCatTitle, Me.mnCatDepartment, Me.mnCatLeave})
        Me.mnCat.Text = "&Categories"
        '
        'mnCatTitle
        '
        Me.mnCatTitle.Index = 0
        Me.mnCatTitle.Text = "&Titles"
        '
        'mnCatDepartment
        '
        Me.mnCatDepartment.Index = 1
        Me.mnCatDepartment.Text = "&Departments"
        '
        'mnCatLeave
        '
        Me.mnCatLeave.Index = 2
        Me.mnCatLeave.Text = "&Reason for Leaving"
        '
        'NotifyIcon
        '
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Text = "Human Resource"
        Me.NotifyIcon.Visible = True
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(600, 325)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.StatusBar})
        Me.IsMdiContainer = True
        Me.Menu = Me.mnMenu
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Human Resource Management"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
