''' <summary>
''' Drives the Bill Search page over HTTP through SitePage and checks the HTML and partial responses
''' against a fixed set of bills. Helpers pull bill numbers out of grid cells and find a single
''' bill's row. Search sets one field, searches, then clears it, so each search in a test filters by
''' its own field. The cancel test changes the database and leaves bill 100011 cancelled.
''' </summary>
Public Class BillSearchTests
    Private Shared ReadOnly Today As String = Date.Today.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)

    ' The bill numbers in the grid, row by row.
    Private Shared Function Bills(ByVal html As String) As String()
        ' A cell counts as a bill number only if its whole text is six digits, so amounts such as
        ' 15,400.00 and patient numbers such as P0001 do not match.
        Return Regex.Matches(html, ">(\d{6})</td>").Cast(Of Match)().Select(Function(m) m.Groups(1).Value).ToArray()
    End Function

    Private Shared Function Search(ByVal page As SitePage, ByVal id As String, ByVal value As String) As String()
        page.Field(id) = value
        ' Qualified because the local bills hides the function, as VB names ignore case.
        Dim bills As String() = BillSearchTests.Bills(page.PostBack("btnSearch"))
        page.Field(id) = ""
        Return bills
    End Function

    <Fact>
    Public Sub OpensWithTheSearchFormAndTodaysBills()
        Dim page As New SitePage()
        ' The first load puts today's date in both date fields.
        Assert.Equal(Today, page.Field("txtFDate"))
        Assert.Equal(Today, page.Field("txtTDate"))
        For Each id In {"txtBillno", "ddlBill", "ddlCriteria", "txtAmount", "txtPatientName", "txtPatientNo", "btnSearch", "btnClear", "txtCancelRemarks"}
            Assert.Contains("id=""" & id & """", page.Html)
        Next
        ' The panel's id is its UniqueID with each "$" replaced by "_".
        Assert.Contains("<div id=""ctl00_DoctorContentPlaceHolder_UpdatePanel2""", page.Html)
        Assert.Contains("function NumbersOnly(e)", page.Html)
        Assert.Contains("function decimalnumbersOnly(field, e)", page.Html)
        Assert.Contains("$('#txtSelectedDate').val('" & Today & "')", page.Html)
        Assert.Contains("14 bill(s) found, net total 35,556.25", page.Html)
        ' The summary counts all 14 matches, while the grid shows only its first page of 12.
        Assert.Equal(12, Bills(page.Html).Length)
    End Sub

    <Fact>
    Public Sub SearchFiltersByEachField()
        Dim page As New SitePage()
        page.Field("txtFDate") = Date.Today.AddDays(-1).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
        ' Moving From back one day widens the search to 16 bills.
        Assert.Contains("16 bill(s) found", page.PostBack("btnSearch"))
        page.Field("txtFDate") = Today
        Assert.Equal({"100004"}, Search(page, "txtBillno", "100004"))
        For Each column In {Today, ">Inpatient<", ">P0004<", "Dr. Rahul Nair", "15,400.00", "Dr. Paul Varghese", ">biju<", "../Img/nophoto.png"}
            Assert.Contains(column, page.Html)
        Next
        Assert.Matches(">\s*IP\s*<", page.Html)
        ' R is the Credit code in BillQuery.
        Assert.Equal({"100002", "100009", "100014"}, Search(page, "ddlBill", "R"))
        ' ddlCriteria keeps its operator for the next two searches, because Search clears only the
        ' amount field.
        page.Field("ddlCriteria") = ">="
        Assert.Equal({"100004", "100007", "100009", "100011"}, Search(page, "txtAmount", "2100"))
        page.Field("ddlCriteria") = "<"
        Assert.Equal({"100003", "100010"}, Search(page, "txtAmount", "100"))
        ' A cancelled bill is still listed among these results.
        Assert.Contains("Cancelled</div>", page.Html)
        ' Upper case still matches, since ILIKE ignores case.
        Assert.Equal({"100002", "100006", "100010", "100014"}, Search(page, "txtPatientName", "MARY"))
        Assert.Equal({"100001", "100005", "100009", "100013"}, Search(page, "txtPatientNo", "P0001"))
        Assert.Contains("src='../Img/Patients/P0001.png'", page.Html)
        Assert.Equal({"100003", "100007", "100011"}, Search(page, "txtPatientNo", "P0003"))
        ' The name arrives HTML-encoded, so its angle brackets show as text.
        Assert.Contains("Ms. Anna &lt;Annie&gt; Thomas</span>", page.Html)
    End Sub

    <Fact>
    Public Sub ClearPutsTheFormBackAndEmptiesTheResults()
        Dim page As New SitePage()
        page.Field("txtFDate") = "01/01/2020"
        page.Field("txtPatientName") = "mary"
        page.Field("ddlBill") = "C"
        page.PostBack("btnSearch")
        page.PostBack("btnClear")
        Assert.Equal(Today, page.Field("txtFDate"))
        Assert.Equal("", page.Field("txtPatientName"))
        Assert.Equal("", page.Field("ddlBill"))
        Assert.Empty(Bills(page.Html))
        Assert.DoesNotContain("found", page.Html)
    End Sub

    <Fact>
    Public Sub PagerShowsTheSecondPageOfTheSameSearch()
        Dim page As New SitePage()
        Dim html As String = page.PostBack("grdBillSearch", "Page$2")
        Assert.Equal({"100013", "100014"}, Bills(html))
        ' The first row of page 2 is numbered 13, counting through the whole result rather than
        ' the page.
        Assert.Matches(">\s*13\s*<input", html)
    End Sub

    <Fact>
    Public Sub InvalidDateIsToldAndTheResultsStay()
        Dim page As New SitePage()
        page.Field("txtTDate") = "32/12/2026"
        Dim html As String = page.PostBack("btnSearch")
        Assert.Contains("Enter the From and To dates as dd/MM/yyyy.", html)
        ' After the rejected date, the grid and count from the first load are still there.
        Assert.Equal(12, Bills(html).Length)
        Assert.Contains("14 bill(s) found", html)
    End Sub

    ' The grid's row of a bill, from its bill number to the end of the row.
    Private Shared Function Row(ByVal html As String, ByVal billNo As String) As String
        ' The lazy match stops at the first </tr>, so only that bill's row is returned.
        Return Regex.Match(html, ">" & billNo & "</td>[\s\S]*?</tr>").Value
    End Function

    ' Picks the bill in the grid, as the panel's script does, gives the reason and presses Cancel Bill.
    Private Shared Function CancelBill(ByVal page As SitePage, ByVal billNo As String, ByVal reason As String) As String
        ' The update finds the bill by bmc_slno, so the row's hidden hdfbmcslno value goes into
        ' hdbillno.
        page.Field("hdbillno") = Regex.Match(Row(page.Html, billNo), "id=""hdfbmcslno"" type=""hidden"" value=""(\d+)""").Groups(1).Value
        page.Field("txtCancelRemarks") = reason
        ' The target and argument match what Page_Load looks for.
        Return page.PostBack("UpdatePanel2", "CancelBill")
    End Function

    <Fact>
    Public Sub CancelWithoutAReasonLeavesTheBill()
        ' A reason of one space trims to nothing.
        Dim html As String = CancelBill(New SitePage(), "100008", " ")
        Assert.Contains("Enter the Reason of Cancellation.", html)
        ' A fresh load from the server shows the bill unchanged.
        Assert.DoesNotContain("Cancelled", Row(New SitePage().Html, "100008"))
    End Sub

    <Fact>
    Public Sub CancelWithAReasonMarksTheBillCancelled()
        Dim html As String = CancelBill(New SitePage(), "100011", "Billed to the wrong patient")
        Assert.Contains("Bill 100011 is cancelled.", html)
        Assert.Contains("Cancelled</div>", Row(html, "100011"))
        ' A fresh load shows that the cancellation was stored.
        Assert.Contains("Cancelled</div>", Row(New SitePage().Html, "100011"))
    End Sub
End Class
