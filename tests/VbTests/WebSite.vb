Imports System.Net.Http
Imports System.Text.RegularExpressions

''' <summary>
''' Talks to a site served by serve-site.sh; the address comes from the variable the test run sets.
''' </summary>
Public Class WebSite
    Private ReadOnly client As New HttpClient()
    Private ReadOnly baseUrl As String

    Public Sub New(ByVal variable As String, ByVal port As Integer)
        baseUrl = If(Environment.GetEnvironmentVariable(variable), "http://127.0.0.1:" & port & "/")
    End Sub

    Public Function GetPage(ByVal page As String) As String
        Return client.GetStringAsync(baseUrl & page).Result
    End Function

    ''' <summary>Gets the page, then posts it back with its hidden fields and the given ones.</summary>
    Public Function PostBack(ByVal page As String, ByVal ParamArray fields() As String) As String
        Dim form As New Dictionary(Of String, String)
        For Each m As Match In Regex.Matches(GetPage(page), "<input type=""hidden"" name=""(__\w+)"" id=""\w+"" value=""([^""]*)""")
            form(m.Groups(1).Value) = Net.WebUtility.HtmlDecode(m.Groups(2).Value)
        Next
        For i As Integer = 0 To fields.Length - 1 Step 2
            form(fields(i)) = fields(i + 1)
        Next
        Dim response = client.PostAsync(baseUrl & page, New FormUrlEncodedContent(form)).Result
        Return response.EnsureSuccessStatusCode().Content.ReadAsStringAsync().Result
    End Function
End Class
