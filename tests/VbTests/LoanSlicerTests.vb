Imports System.Text.RegularExpressions
Imports Xunit

Public Class LoanSlicerTests
    ''' <summary>
    ''' The address comes from LOANSLICER_URL, or else local port 8006.
    ''' </summary>
    Private ReadOnly site As New WebSite("LOANSLICER_URL", 8006)

    Private Function Calculate(ByVal principal As String, ByVal slicer As String) As String
        ' Interest is fixed at 6% and the term at 5 years; only the principal and the slicer
        ' amount vary.
        Return site.PostBack("WebForm1.aspx", "txtPrincipal", principal, "txtInterest", "6", "txtYears", "5", "txtSlicerAmount", slicer, "btnCalculate", "Calculate")
    End Function

    Private Shared Function Rows(ByVal page As String) As List(Of String())
        Dim result As New List(Of String())
        ' Each row's cells are matched only as plain <td> elements on one line, so header cells
        ' give an empty array.
        For Each row As Match In Regex.Matches(page, "<tr[^>]*>(.*?)</tr>", RegexOptions.Singleline)
            result.Add((From cell As Match In Regex.Matches(row.Groups(1).Value, "<td>(.*?)</td>") Select cell.Groups(1).Value).ToArray())
        Next
        Return result
    End Function

    <Fact>
    Public Sub ZeroSlicerWorksOutPaymentPlusATwelfth()
        Dim page As String = Calculate("10000", "0")
        ' 10000 at 0.5% a month over 60 months gives 10000 × 0.005 / (1 − 1.005^−60) = 193.33.
        Assert.Contains("Monthly Payment: $193.33", page)
        Dim grid = Rows(page)
        ' One header row plus 60 months.
        Assert.Equal(61, grid.Count)
        Assert.Equal("$10,000.00", grid(1)(1))
        ' A zero slicer becomes the payment plus a twelfth: 193.33 + 16.11 = 209.44.
        Assert.Equal("$209.44", grid(1)(6))
        ' Cells from 6 on in the last month read PAID IN FULL, so the sliced schedule ends before
        ' month 60.
        Assert.Equal({"PAID", "IN", "FULL"}, grid(60).Skip(6).ToArray())
        ' Month 50 is still being paid.
        Assert.NotEqual("PAID", grid(50)(6))
    End Sub

    <Fact>
    Public Sub TypedSlicerIsUsedAsGiven()
        Dim grid = Rows(Calculate("10000", "300"))
        ' A typed slicer is kept as is.
        Assert.Equal("$300.00", grid(1)(6))
        ' 250 is what is left of 300 after month 1's interest, 10000 × 0.5% = 50; month 2 uses
        ' 9750, so 300 − 48.75 = 251.25.
        Assert.Equal("$250.00", grid(1)(7))
        ' The sliced schedule's interest comes from its own, lower balance.
        Assert.Equal("$251.25", grid(2)(7))
    End Sub

    <Fact>
    Public Sub EmptyPrincipalShowsItsValidator()
        Dim page As String = Calculate("", "0")
        Assert.Contains("<span id=""rfvPrincipal"" style=""color:Red;"">Please enter the principal</span>", page)
        Assert.DoesNotContain("Monthly Payment", page)
    End Sub
End Class
