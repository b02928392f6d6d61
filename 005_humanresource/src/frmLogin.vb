Imports System.Data.SqlClient
''' <summary>
''' Checks a typed username and password against the tblUsers table, and on a match stores the user
''' in gsUserName and closes the dialog with OK, while Cancel ends the whole program.
''' </summary>
Public Class frmLogin

    Private Sub cmdLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogin.Click
        Dim cn As SqlConnection
        cn = New SqlConnection(gsCon)

        Dim sql As String
        sql = "Select * from tblUsers where Username=@Username"
        Dim cmd As New SqlClient.SqlCommand(sql, cn)
        cmd.Parameters.AddWithValue("@Username", txtUser.Text)

        Dim UID As String = ""
        Dim pwd As String = ""
        cn.Open()
        Try
            Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader()
            ' If several rows share the username, the last row's columns 1 and 2 are kept.
            While reader.Read()
                UID = reader.GetString(1)
                pwd = reader.GetString(2)
            End While
            reader.Close()
        Finally
            cn.Close()
        End Try

        ' UID starts empty, so an empty value here means no row matched.
        If UID = "" Then
            lbMsg.Text = "UserID is not existing, please try again!"
        ElseIf pwd <> HashPassword(txtPwd.Text, pwd) Then
            lbMsg.Text = "Invalid Password, Type your own password and try again!"
        Else
            gsUserName = UID
            Me.DialogResult = DialogResult.OK
            Me.Hide()
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        End
    End Sub
End Class
