' Runs the main MDI window of a human resources program, which opens the employee, catalog and
' report forms as child windows. The constructor shows a splash form, then attaches a Log Off/Exit
' context menu to the tray icon. When the window loads, a modal login dialog opens before the
' menus can be used. Each menu click creates a fresh child form and parents it to this window.
Imports System.Data.OleDb
Partial Public Class frmMain
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Runs before Application.Run starts the message loop, so the splash appears before the
        ' main window does.
        StartUp() 'start up
        addContextMenu()
    End Sub

    ''' <summary>
    ''' Each field keeps only the newest instance of its form, because every menu click overwrites
    ''' it. Earlier instances stay open.
    ''' </summary>
    Dim WithEvents frmEmpChart As frmEmpChart
    Dim WithEvents frmEmpContract As frmEmpContract
    Dim WithEvents frmEmpLeave As frmEmpLeave
    Dim WithEvents frmEmpPayroll As frmEmpPayroll
    Dim WithEvents frmEmpReg As frmEmpReg
    Dim WithEvents frmLayoutEmp As frmLayoutEmp
    Dim WithEvents frmReports As frmReports
    Dim WithEvents frmDepartment As frmDepartment
    Dim WithEvents frmTitle As frmTitle

    <STAThread()> Shared Sub Main()
        Application.Run(New frmMain)
    End Sub

    Private frmLogin As frmLogin
    Dim cmContextMenu As New ContextMenu
    Dim menuItemLogOff As New MenuItem("&Log Off")
    Dim menuItemExit As New MenuItem("&Exit")

#Region "context contextMenu"
    Private Sub addContextMenu()

        With cmContextMenu
            .MenuItems.Add(menuItemLogOff)
            .MenuItems.Add(menuItemExit)
        End With
        NotifyIcon.ContextMenu = cmContextMenu 'add
        ' These items are built in code, so handlers are attached here instead of through Handles
        ' clauses.
        AddHandler menuItemLogOff.Click, AddressOf MenuItemLogOffClick
        AddHandler menuItemExit.Click, AddressOf MenuItemExitClick
    End Sub
    Public Sub MenuItemLogOffClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Shows a new login form modally, blocking the main window until it closes.
        frmLogin = New frmLogin
        frmLogin.ShowDialog()
    End Sub
    ''' <summary>
    ''' End stops the process at once. The Handles clause also binds this to the designer item
    ''' MenuItem9, so either item exits.
    ''' </summary>
    Public Sub MenuItemExitClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        End
    End Sub
#End Region

    Private Sub mnCatTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnCatTitle.Click
        frmTitle = New frmTitle
        frmTitle.MdiParent = Me
        frmTitle.Show()

    End Sub

    Private Sub mnCatDepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnCatDepartment.Click
        frmDepartment = New frmDepartment
        frmDepartment.MdiParent = Me
        frmDepartment.Show()
    End Sub
    Private Sub StartUp()
        Dim objflash As New frmFlash
        objflash.Show()
        ' Refresh paints the splash now, since no message loop is running yet to handle paint
        ' messages.
        objflash.Refresh()
        Dim i As Int32 = 0
        ' Counts from 1 to 10001 to keep the splash visible, blocking the thread for a
        ' CPU-dependent time.
        Do
            i += 1
        Loop Until i > 10000
        objflash.Hide()
    End Sub


    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load fires when the window first appears, so login is required before the menus can be
        ' used.
        frmLogin = New frmLogin
        frmLogin.ShowDialog()

    End Sub


    Private Sub mnEmpReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnEmpReg.Click
        frmEmpReg = New frmEmpReg
        frmEmpReg.MdiParent = Me
        frmEmpReg.Show()
    End Sub

    Private Sub mnEmpLea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnEmpLea.Click
        frmEmpLeave = New frmEmpLeave
        frmEmpLeave.MdiParent = Me
        frmEmpLeave.Show()
    End Sub

    Private Sub mnEmpCon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnEmpCon.Click
        frmEmpContract = New frmEmpContract
        frmEmpContract.MdiParent = Me
        frmEmpContract.Show()
    End Sub

    Private Sub mnEmpPay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnEmpPay.Click
        frmEmpPayroll = New frmEmpPayroll
        frmEmpPayroll.MdiParent = Me
        frmEmpPayroll.Show()
    End Sub

    Private Sub mnEmpLay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnEmpLay.Click
        frmLayoutEmp = New frmLayoutEmp
        frmLayoutEmp.MdiParent = Me
        frmLayoutEmp.Show()
    End Sub
    '*****************************************************************72
    Private Sub mnEmpChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnEmpChart.Click
        frmEmpChart = New frmEmpChart
        frmEmpChart.MdiParent = Me
        frmEmpChart.Show()
    End Sub
    Private Sub mnData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnData.Click
        ' Reports also open as an MDI child, like every other menu form here.
        frmReports = New frmReports
        frmReports.MdiParent = Me
        frmReports.Show()

    End Sub

End Class
