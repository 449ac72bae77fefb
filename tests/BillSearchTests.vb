Public Class BillSearchTests
    Private Shared ReadOnly Today As String = Date.Today.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)

    <Fact>
    Public Sub OpensWithTheSearchFormAndTodaysDates()
        Dim page As New SitePage()
        Assert.Equal(Today, page.Field("txtFDate"))
        Assert.Equal(Today, page.Field("txtTDate"))
        For Each id In {"txtBillno", "ddlBill", "ddlCriteria", "txtAmount", "txtPatientName", "txtPatientNo", "btnSearch", "btnClear", "txtCancelRemarks"}
            Assert.Contains("id=""" & id & """", page.Html)
        Next
        Assert.Contains("<div id=""UpdatePanel2""", page.Html)
        Assert.Contains("function NumbersOnly(e)", page.Html)
        Assert.Contains("function decimalnumbersOnly(field, e)", page.Html)
        Assert.Contains("$('#txtSelectedDate').val('" & Today & "')", page.Html)
    End Sub
End Class
