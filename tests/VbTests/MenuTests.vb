Imports System.Windows.Forms
Imports humanresource
Imports Xunit

Public Class MenuTests
    <Fact>
    Public Sub EachMenuOpensItsFormAsAnMdiChild()
        ' Runs ahead of any form being created.
        mdHR.Main()
        Dim main As New frmMain
        ' The login dialog that Show opens is closed unanswered; the menus still work.
        ClosedDuring(Sub() main.Show())
        Dim menus As New Dictionary(Of MenuItem, Type) From {
            {main.mnEmpReg, GetType(frmEmpReg)}, {main.mnEmpLea, GetType(frmEmpLeave)}, {main.mnEmpCon, GetType(frmEmpContract)},
            {main.mnEmpPay, GetType(frmEmpPayroll)}, {main.mnEmpLay, GetType(frmLayoutEmp)}, {main.mnEmpChart, GetType(frmEmpChart)},
            {main.mnData, GetType(frmReports)}, {main.mnCatTitle, GetType(frmTitle)}, {main.mnCatDepartment, GetType(frmDepartment)}}
        For Each menu In menus
            menu.Key.PerformClick()
            ' Each menu must add a visible MDI child of exactly its form type.
            Assert.Contains(main.MdiChildren, Function(f) f.GetType() Is menu.Value AndAlso f.Visible)
        Next
        main.Close()
    End Sub
End Class
