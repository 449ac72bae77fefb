''' <summary>
''' Searches bills between two dates with optional filters, lists them in a paged grid with a count
''' and net total, and cancels a chosen bill. The first load, the Search button and the pager all go
''' through SearchBills, which reads every filter field afresh each time. Clear empties the fields
''' and the grid. A cancel arrives as a postback aimed at UpdatePanel2 with the argument
''' "CancelBill". Page_Load handles it and then runs the search again.
''' </summary>
Public Class BL_BillingHome
    Inherits Page

    ''' <summary>
    ''' hidDecimal sets the decimal places of the summary total; hdbillno holds the bmc_slno of the
    ''' bill that CancelBill updates.
    ''' </summary>
    Protected WithEvents hideditrights, hiddelright, hidDecimal, hidHeight, hdbillno, hidAmount As HtmlInputHidden
    Protected WithEvents txtFDate, txtTDate, txtBillno, txtAmount, txtPatientName, txtPatientNo As HtmlInputText
    Protected WithEvents ddlBill, ddlCriteria As DropDownList
    Protected WithEvents btnSearch, btnClear As HtmlInputButton
    Protected WithEvents Updatepanel_Master1, UpdatePanel2 As UpdatePanel
    Protected WithEvents grdBillSearch As GridView
    Protected WithEvents DivRightSummary, name, billno, ptno, billdate, billtype, net As HtmlGenericControl
    Protected WithEvents divLoadMessage As UpdateProgress
    Protected WithEvents txtCancelRemarks As HtmlTextArea

    ''' <summary>
    ''' The quoted aliases keep these exact column names, which PostgreSQL would otherwise fold to
    ''' lower case. Inner joins drop any bill that lacks its patient, salutation or doctor row. The
    ''' query ends inside its WHERE clause, so filters can be appended with AND, and BETWEEN
    ''' includes both dates.
    ''' </summary>
    Private Const BillQuery As String =
        "SELECT b.bmc_slno AS ""BMC_SLNO"", b.bm_no AS ""BM_NO"", to_char(b.bmd_date, 'DD/MM/YYYY') AS ""BMD_DATE"", " &
        "b.bmc_ipop AS ""BMC_IPOP"", CASE b.bmc_type WHEN 'C' THEN 'Cash' WHEN 'R' THEN 'Credit' WHEN 'M' THEN 'Complimentary' " &
        "WHEN 'I' THEN 'Inpatient' WHEN 'O' THEN 'OP-Credit' END AS ""PAYMENTTYPE"", b.pt_no AS ""PT_NO"", b.do_code AS ""DO_CODE"", " &
        "p.ptc_photo AS ""PatientPhoto"", @photo AS ""Photo"", s.sac_alias AS ""SAC_ALIAS"", p.ptc_name AS ""PTC_NAME"", " &
        "b.bmn_netamt AS ""BMN_NETAMT"", d.doc_name AS ""DOC_NAME"", " &
        "CASE WHEN b.bmc_cancelled THEN 'Cancelled' ELSE '' END AS ""CancelStatus"", b.user_name AS ""UserName"" " &
        "FROM bills b JOIN patients p ON p.pt_no = b.pt_no JOIN salutations s ON s.sa_code = p.sa_code " &
        "JOIN doctors d ON d.do_code = b.do_code WHERE b.bmd_date BETWEEN @from AND @to"

    Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Not IsPostBack Then
            txtFDate.Value = Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
            txtTDate.Value = txtFDate.Value
            SearchBills()
        ElseIf Request.Form("__EVENTTARGET") = UpdatePanel2.UniqueID AndAlso Request.Form("__EVENTARGUMENT") = "CancelBill" Then
            CancelBill()
        End If
    End Sub

    Private Sub btnSearch_ServerClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearch.ServerClick
        ' A new search starts at page one, because an old page index could lie past the last page
        ' of a smaller result.
        grdBillSearch.PageIndex = 0
        SearchBills()
    End Sub

    Private Sub btnClear_ServerClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear.ServerClick
        txtFDate.Value = Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
        txtTDate.Value = txtFDate.Value
        txtBillno.Value = ""
        txtAmount.Value = ""
        txtPatientName.Value = ""
        txtPatientNo.Value = ""
        ddlBill.SelectedIndex = 0
        ddlCriteria.SelectedIndex = 0
        grdBillSearch.DataSource = Nothing
        grdBillSearch.DataBind()
        DivRightSummary.InnerText = ""
    End Sub

    Private Sub grdBillSearch_PageIndexChanging(ByVal sender As Object, ByVal e As GridViewPageEventArgs) Handles grdBillSearch.PageIndexChanging
        ' The grid is bound by hand, so changing page means querying again with the fields as they
        ' are now.
        grdBillSearch.PageIndex = e.NewPageIndex
        SearchBills()
    End Sub

    ' Binds the bills that every field of the form picks out, and tells how many were found and their net total.
    Private Sub SearchBills()
        Dim fromDate, toDate As Date
        ' An invalid date such as 32/12/2026 returns before binding, so the grid and summary of
        ' the previous search stay on screen.
        If Not Date.TryParseExact(txtFDate.Value, "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, fromDate) OrElse
           Not Date.TryParseExact(txtTDate.Value, "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, toDate) Then
            ShowMessage("Enter the From and To dates as dd/MM/yyyy.")
            Return
        End If
        Dim sql As String = BillQuery
        Dim command As New NpgsqlCommand()
        command.Parameters.AddWithValue("from", fromDate)
        command.Parameters.AddWithValue("to", toDate)
        command.Parameters.AddWithValue("photo", ConfigurationManager.AppSettings("PatientPhotoPath"))
        If txtBillno.Value <> "" Then
            sql &= " AND b.bm_no = @billno"
            command.Parameters.AddWithValue("billno", txtBillno.Value)
        End If
        If ddlBill.SelectedValue <> "" Then
            sql &= " AND b.bmc_type = @type"
            command.Parameters.AddWithValue("type", ddlBill.SelectedValue)
        End If
        If txtAmount.Value <> "" Then
            ' With ">=" and 2100 this appends "b.bmn_netamt >= @amount". Val takes the leading
            ' number of the text, so "2100abc" gives 2100.
            sql &= " AND b.bmn_netamt " & ddlCriteria.SelectedValue & " @amount"
            command.Parameters.AddWithValue("amount", CDec(Val(txtAmount.Value)))
        End If
        If txtPatientName.Value <> "" Then
            ' Matches the name anywhere in it and ignores case, so "MARY" finds "mary".
            sql &= " AND p.ptc_name ILIKE '%' || @patientname || '%'"
            command.Parameters.AddWithValue("patientname", txtPatientName.Value)
        End If
        If txtPatientNo.Value <> "" Then
            sql &= " AND b.pt_no = @patientno"
            command.Parameters.AddWithValue("patientno", txtPatientNo.Value)
        End If
        command.CommandText = sql & " ORDER BY b.bmc_slno"
        Dim bills As New DataTable()
        ' The adapter opens the closed connection for Fill and closes it again afterwards.
        Using connection As NpgsqlConnection = NewConnection()
            command.Connection = connection
            Using adapter As New NpgsqlDataAdapter(command)
                adapter.Fill(bills)
            End Using
        End Using
        grdBillSearch.DataSource = bills
        grdBillSearch.DataBind()
        Dim total As Decimal = 0
        ' Sums every matching row, not only the page shown, and cancelled bills are included. On
        ' the first load the tests see 14 bills totalling 35,556.25, with 12 of them in the grid.
        For Each bill As DataRow In bills.Rows
            total += bill("BMN_NETAMT")
        Next
        ' If Val cannot read the text in hidDecimal as a number, it gives 0 places, so 35556.25
        ' shows as 35,556.
        DivRightSummary.InnerText = bills.Rows.Count & " bill(s) found, net total " & FormatNumber(total, CInt(Val(hidDecimal.Value)))
    End Sub

    ' Cancels the bill picked in the grid with the reason given, then shows the same search again.
    Private Sub CancelBill()
        ' Trim makes a reason of only spaces count as no reason.
        If txtCancelRemarks.Value.Trim() = "" Then
            ShowMessage("Enter the Reason of Cancellation.")
            Return
        End If
        Dim cancelled As Object
        Using connection As NpgsqlConnection = NewConnection()
            connection.Open()
            ' RETURNING hands back the bill number for the message; the row is found by bmc_slno,
            ' not by bill number.
            Using command As New NpgsqlCommand("UPDATE bills SET bmc_cancelled = true, bmc_cancel_reason = @reason, " &
                                               "bmd_cancel_date = now() WHERE bmc_slno = @slno RETURNING bm_no", connection)
                command.Parameters.AddWithValue("reason", txtCancelRemarks.Value.Trim())
                command.Parameters.AddWithValue("slno", CInt(hdbillno.Value))
                cancelled = command.ExecuteScalar()
            End Using
        End Using
        ' Searching after the update shows the new Cancelled status. Searching before ShowMessage
        ' lets the confirmation replace any message the search sets.
        SearchBills()
        ShowMessage("Bill " & cancelled & " is cancelled.")
        ' Registered on UpdatePanel2, the call to CloseCancelPanel goes back with this partial
        ' response.
        ScriptManager.RegisterStartupScript(UpdatePanel2, UpdatePanel2.GetType(), "CloseCancelPanel", "CloseCancelPanel();", True)
    End Sub

    Private Shared Function NewConnection() As NpgsqlConnection
        ' Each call gives a new, unopened connection that the caller must dispose, as the Using
        ' blocks do.
        Return New NpgsqlConnection(ConfigurationManager.ConnectionStrings("Billing").ConnectionString)
    End Function

    Private Sub ShowMessage(ByVal message As String)
        ' CType throws unless the page runs under the BillingHome master.
        CType(Master, BillingHome).ucAlerts.ShowMessage(message)
    End Sub
End Class
