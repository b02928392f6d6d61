Imports System.Data.SqlClient
Module mdHR
    Public gsCon As String

    Public gdHours As Short
    Public gsUserName As String
    Public gsWelcome As String = "Sample Enterprise Ltd."
    Public gsCurrentMonth As String
    Public gsNFormat As String = "#,##0.00"

    Public gsContract1 As String
    Public gsContract2 As String
    Public gsContract3 As String

    ''' <summary>
    ''' Every helper below opens its connection with gsCon, so this must run before any query.
    ''' gdHours and the contract labels are fixed here rather than read from the database.
    ''' </summary>
    Sub Main()
        gsCurrentMonth = "08/2002"
        gsContract1 = "No Limit"
        gsContract2 = "One Year"
        gsContract3 = "Two Months"
        gsCon = ConfigurationManager.ConnectionStrings("humanresource").ConnectionString
        gdHours = 8
    End Sub

    ''' <summary>
    ''' The query must return at least one row whose first column is an int. Only that first value
    ''' is read; any further rows or columns are ignored.
    ''' </summary>
    Function ReturnNo(ByVal strSQL)
        Dim oConn As New SqlConnection(gsCon)
        Dim oCommand As New SqlCommand(strSQL, oConn)
        Dim oReader As SqlDataReader
        oConn.Open()
        Try
            oReader = oCommand.ExecuteReader()
            oReader.Read()
            ReturnNo = oReader.GetInt32(0)
            oReader.Close()
        Finally
            oConn.Close()
        End Try
    End Function

    ''' <summary>
    ''' tblUsers keeps each password as "salt:hash", both Base64, the hash being PBKDF2 (SHA-256,
    ''' 10000 rounds) of the password with that salt. Gives a typed password in the same form, with
    ''' the salt of the stored one, so the two are equal only for the right password.
    ''' </summary>
    Function HashPassword(ByVal password As String, ByVal stored As String) As String
        Dim salt As String = Split(stored, ":")(0)
        Using kdf As New Security.Cryptography.Rfc2898DeriveBytes(password, Convert.FromBase64String(salt), 10000, Security.Cryptography.HashAlgorithmName.SHA256)
            Return salt & ":" & Convert.ToBase64String(kdf.GetBytes(32))
        End Using
    End Function

    ''' <summary>
    ''' Any error is shown in a message box and not rethrown, so callers get no exception.
    ''' </summary>
    Sub doSQL(ByVal psSP As String)
        Dim oConn As New SqlConnection(gsCon)
        Dim oCommand As New SqlCommand(psSP, oConn)
        Try
            oConn.Open()
            oCommand.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            ' If Open failed, the connection is not open and is left as is.
            If oConn.State = ConnectionState.Open Then oConn.Close()
        End Try
    End Sub

End Module
