Imports Xunit

Public Class WebFormsTests
    ''' <summary>
    ''' The address comes from WEBFORMS_URL, or else local port 8004.
    ''' </summary>
    Private ReadOnly site As New WebSite("WEBFORMS_URL", 8004)

    <Fact>
    Public Sub PickingADayPutsItsLongDateIntoTbDate()
        Dim day As Date = Date.Today
        ' Posts today's count of days since 1 January 2000 as the calendar's argument, with tbDate
        ' empty.
        Dim page As String = site.PostBack("WebForm1.aspx", "tbDate", "", "__EVENTTARGET", "Calendar1", "__EVENTARGUMENT", CInt((day - New Date(2000, 1, 1)).TotalDays).ToString())
        ' The picked day comes back as tbDate's value, in long date form.
        Assert.Contains("value=""" & day.ToLongDateString() & """ name=""tbDate""", page)
    End Sub

    <Fact>
    Public Sub SubmittingAnEmptyDateShowsTheValidator()
        ' Submitting with tbDate empty shows the required-field message.
        Assert.Contains("<span id=""RequiredFieldValidator1"" style=""color:Red;"">Please pick a date</span>", site.PostBack("WebForm1.aspx", "tbDate", "", "btnSubmit", "Submit"))
    End Sub
End Class
