Imports humanresource
Imports Xunit

Public Class LoginTests
    Public Sub New()
        mdHR.Main()
    End Sub

    ''' <summary>Logs in through the dialog; gives its message and whether it is still shown.</summary>
    Private Function TryLogin(ByVal user As String, ByVal password As String) As Tuple(Of String, Boolean)
        Using login As New frmLogin
            login.Show()
            login.txtUser.Text = user
            login.txtPwd.Text = password
            login.cmdLogin.PerformClick()
            Return Tuple.Create(login.lbMsg.Text, login.Visible)
        End Using
    End Function

    <Fact>
    Public Sub UnknownUserWrongPasswordAndRightPair()
        Assert.Equal(Tuple.Create("UserID is not existing, please try again!", True), TryLogin("nobody", "admin"))
        Assert.Equal(Tuple.Create("Invalid Password, Type your own password and try again!", True), TryLogin("admin", "wrong"))
        gsUserName = Nothing
        Assert.False(TryLogin("admin", "admin").Item2)
        Assert.Equal("admin", gsUserName)
    End Sub

    <Fact>
    Public Sub TrayLogOffShowsTheLoginAgain()
        Dim main As frmMain = Nothing
        ClosedDuring(Sub() main = New frmMain)
        Assert.Equal({"frmLogin"}, ClosedDuring(Sub() main.MenuItemAClick(Nothing, EventArgs.Empty)))
    End Sub
End Class
