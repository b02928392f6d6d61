Imports System.Windows.Forms
Imports humanresource
Imports Xunit

Public Class LoginTests
    ''' <summary>
    ''' Runs before every test, ahead of any form being created.
    ''' </summary>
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
            ' Both values are read before Using disposes the dialog; Visible true means it stayed
            ' up.
            Return Tuple.Create(login.lbMsg.Text, login.Visible)
        End Using
    End Function

    <Fact>
    Public Sub UnknownUserAndWrongPasswordShowTheirMessages()
        ' An unknown user gets its own message, whatever the password.
        Assert.Equal(Tuple.Create("UserID is not existing, please try again!", True), TryLogin("nobody", "admin"))
        ' A known user with a wrong password gets the password message, and the dialog stays.
        Assert.Equal(Tuple.Create("Invalid Password, Type your own password and try again!", True), TryLogin("admin", "wrong"))
    End Sub

    <Fact>
    Public Sub RightPairHidesTheDialogAndLeavesTheMainWindowInUse()
        Dim main As New frmMain
        ' Cleared so the check below proves the login set it.
        gsUserName = Nothing
        ' The handler types the right pair into the login dialog instead of closing it.
        ClosedDuring(Sub() main.Show(), Sub(f)
                                            Dim login = CType(f, frmLogin)
                                            login.txtUser.Text = "admin"
                                            login.txtPwd.Text = "admin"
                                            login.cmdLogin.PerformClick()
                                        End Sub)
        Assert.Equal("admin", gsUserName)
        ' The stored password differs from the typed text, yet the typed one is accepted.
        Assert.NotEqual("admin", Db.Scalar("select Password from tblUsers where Username=@p0", "admin"))
        Assert.False(Application.OpenForms.OfType(Of frmLogin)().Any(Function(f) f.Visible))
        ' The main window stays enabled after the login.
        Assert.True(main.Enabled)
        main.Close()
    End Sub

    <Fact>
    Public Sub TrayLogOffShowsTheLoginAgain()
        Dim main As frmMain = Nothing
        ' Windows opened while frmMain is built are closed, so the next check sees only those from
        ' Log Off.
        ClosedDuring(Sub() main = New frmMain)
        ' The tray handler is called with no sender and brings the login dialog back.
        Assert.Equal({"frmLogin"}, ClosedDuring(Sub() main.MenuItemLogOffClick(Nothing, EventArgs.Empty)))
    End Sub
End Class
