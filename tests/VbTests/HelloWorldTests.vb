Imports Xunit

Public Class HelloWorldTests
    ''' <summary>
    ''' The address comes from HELLOWORLD_URL, or else local port 8007.
    ''' </summary>
    Private ReadOnly site As New WebSite("HELLOWORLD_URL", 8007)

    <Fact>
    Public Sub WebForm1ShowsItsLabel()
        ' The label's text is in the first page as served.
        Assert.Contains("<span id=""Label1"">Welcome to Hello World</span>", site.GetPage("WebForm1.aspx"))
    End Sub

    <Fact>
    Public Sub WebForm2ButtonSetsHelloWorld()
        ' The text is absent until btnSubmit posts back.
        Assert.DoesNotContain("Hello World", site.GetPage("WebForm2.aspx"))
        Assert.Contains("<span id=""lblText"">Hello World</span>", site.PostBack("WebForm2.aspx", "btnSubmit", "Submit"))
    End Sub

    <Fact>
    Public Sub WebForm3CalendarSelectsThePostedDay()
        ' An ASP.NET Calendar posts a day as its count of days since 1 January 2000; this is
        ' today's count.
        Dim day As String = CInt((Date.Today - New Date(2000, 1, 1)).TotalDays).ToString()
        ' The page's calendar links post back to myCal.
        Assert.Contains("__doPostBack('myCal'", site.GetPage("WebForm3.aspx"))
        Dim page As String = site.PostBack("WebForm3.aspx", "__EVENTTARGET", "myCal", "__EVENTARGUMENT", day)
        ' The posted day is drawn in the selected style, on the link carrying that same count.
        Assert.Contains("style=""background-color:Silver;color:White;width:14%;""><a href=""javascript:__doPostBack('myCal','" & day & "')""", page)
    End Sub

    <Fact>
    Public Sub WebForm4ValidatorBlocksAnEmptyName()
        ' An empty name keeps the required-field message visible.
        Assert.Contains(">Please enter your name</span>", site.PostBack("WebForm4.aspx", "txtName", "", "Button1", "Submit"))
        ' Any non-empty name clears it.
        Assert.DoesNotContain("Please enter your name", site.PostBack("WebForm4.aspx", "txtName", "Bob", "Button1", "Submit"))
    End Sub
End Class
