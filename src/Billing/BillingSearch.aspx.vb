Public Class BL_BillingHome
    Inherits Page

    Protected WithEvents hideditrights, hiddelright, hidDecimal, hidHeight, hdbillno, hidAmount As HtmlInputHidden
    Protected WithEvents txtFDate, txtTDate, txtBillno, txtAmount, txtPatientName, txtPatientNo As HtmlInputText
    Protected WithEvents ddlBill, ddlCriteria As DropDownList
    Protected WithEvents btnSearch, btnClear As HtmlInputButton
    Protected WithEvents Updatepanel_Master1, UpdatePanel2 As UpdatePanel
    Protected WithEvents grdBillSearch As GridView
    Protected WithEvents DivRightSummary, name, billno, ptno, billdate, billtype, net As HtmlGenericControl
    Protected WithEvents divLoadMessage As UpdateProgress
    Protected WithEvents txtCancelRemarks As HtmlTextArea

    Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Not IsPostBack Then
            txtFDate.Value = Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
            txtTDate.Value = txtFDate.Value
        End If
    End Sub
End Class
