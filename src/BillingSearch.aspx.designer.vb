Option Explicit On

Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Public Class billing_billingsearch_aspx
    Inherits Global.BL_BillingHome

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/Billing/BillingSearch.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies As String() = New String(7) {}
            dependencies(0) = "~/Billing/BillingSearch.aspx"
            dependencies(1) = "~/Billing/BillingHome.master"
            dependencies(2) = "~/Billing/BillingHome.master.vb"
            dependencies(3) = "~/UIComponents/Alerts.ascx"
            dependencies(4) = "~/UIComponents/Alerts.ascx.vb"
            dependencies(5) = "~/UIComponents/ToolBar.ascx"
            dependencies(6) = "~/UIComponents/ToolBar.ascx.vb"
            dependencies(7) = "~/Billing/BillingSearch.aspx.vb"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()>
    Private Sub __BuildControlContent1(ByVal __ctrl As Control)
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf __RenderContent1))
    End Sub

    Private Sub __RenderContent1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        Me.WriteUTF8ResourceString(__w, 0, 6641, True)
        __w.Write(DateTime.Today.ToString("dd MMM yyyy"))
        __w.Write("');" & vbCrLf & vbCrLf & "            $('#txtSelectedDate').val('")
        __w.Write(DateTime.Today.ToString("dd/MM/yyyy"))
        Me.WriteUTF8ResourceString(__w, 6641, 12853, True)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlhideditrights() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hideditrights = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hideditrights"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhiddelright() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hiddelright = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiddelright"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidDecimal() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidDecimal = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidDecimal"
        ctrl.Value = "2"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidHeight() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidHeight = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidHeight"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtFDate() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtFDate = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtFDate"
        ctrl.Name = "txtFDate"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TextMask")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 10
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtTDate() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtTDate = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtTDate"
        ctrl.Name = "txtTDate"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TextMask")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;" & vbCrLf & "                    margin-left: 0px;")
        ctrl.MaxLength = 10
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtBillno() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtBillno = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtBillno"
        ctrl.Name = "txtBillno"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 92%; margin-left: 1px;")
        ctrl.MaxLength = 6
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As ListItem
        Dim item As New ListItem()
        item.Value = ""
        item.Text = "All"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As ListItem
        Dim item As New ListItem()
        item.Value = "C"
        item.Text = "Cash"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As ListItem
        Dim item As New ListItem()
        item.Value = "R"
        item.Text = "Credit"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As ListItem
        Dim item As New ListItem()
        item.Value = "M"
        item.Text = "Complimentary"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As ListItem
        Dim item As New ListItem()
        item.Value = "I"
        item.Text = "Inpatient"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As ListItem
        Dim item As New ListItem()
        item.Value = "O"
        item.Text = "OP-Credit"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control3(ByVal __ctrl As ListItemCollection)
        Dim allItem As ListItem = __BuildControl__control4()
        __ctrl.Add(allItem)
        Dim cashItem As ListItem = __BuildControl__control5()
        __ctrl.Add(cashItem)
        Dim creditItem As ListItem = __BuildControl__control6()
        __ctrl.Add(creditItem)
        Dim complimentaryItem As ListItem = __BuildControl__control7()
        __ctrl.Add(complimentaryItem)
        Dim inpatientItem As ListItem = __BuildControl__control8()
        __ctrl.Add(inpatientItem)
        Dim opCreditItem As ListItem = __BuildControl__control9()
        __ctrl.Add(opCreditItem)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlddlBill() As DropDownList
        Dim ctrl As New DropDownList()
        ddlBill = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlBill"
        CType(ctrl, IAttributeAccessor).SetAttribute("name", "ddlBill")
        CType(ctrl, IAttributeAccessor).SetAttribute("size", "1")
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width:100%")
        __BuildControl__control3(ctrl.Items)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As ListItem
        Dim item As New ListItem()
        item.Text = "="
        item.Value = "="
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As ListItem
        Dim item As New ListItem()
        item.Text = ">"
        item.Value = ">"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As ListItem
        Dim item As New ListItem()
        item.Text = ">="
        item.Value = ">="
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As ListItem
        Dim item As New ListItem()
        item.Text = "<"
        item.Value = "<"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As ListItem
        Dim item As New ListItem()
        item.Text = "<="
        item.Value = "<="
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control10(ByVal __ctrl As ListItemCollection)
        Dim equalItem As ListItem = __BuildControl__control11()
        __ctrl.Add(equalItem)
        Dim greaterItem As ListItem = __BuildControl__control12()
        __ctrl.Add(greaterItem)
        Dim greaterOrEqualItem As ListItem = __BuildControl__control13()
        __ctrl.Add(greaterOrEqualItem)
        Dim lessItem As ListItem = __BuildControl__control14()
        __ctrl.Add(lessItem)
        Dim lessOrEqualItem As ListItem = __BuildControl__control15()
        __ctrl.Add(lessOrEqualItem)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlddlCriteria() As DropDownList
        Dim ctrl As New DropDownList()
        ddlCriteria = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlCriteria"
        CType(ctrl, IAttributeAccessor).SetAttribute("name", "ddlBill")
        CType(ctrl, IAttributeAccessor).SetAttribute("size", "1")
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width:20%")
        __BuildControl__control10(ctrl.Items)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtAmount() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtAmount = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtAmount"
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return decimalnumbersOnly(this, event);")
        ctrl.Name = "txtAmount"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 70%;")
        ctrl.MaxLength = 10
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPatientName() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtPatientName = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtPatientName"
        ctrl.Name = "txtPatientName"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 96%;")
        ctrl.MaxLength = 100
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPatientNo() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtPatientNo = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtPatientNo"
        ctrl.Name = "txtPatientNo"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 92%;")
        ctrl.MaxLength = 10
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnSearch() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        btnSearch = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "btnSearch"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "min-width:100px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.Value = "Search [Alt+R]"
        CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "R")
        CType(ctrl, IAttributeAccessor).SetAttribute("title", "Search bills")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnClear() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        btnClear = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "btnClear"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "min-width:100px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.Value = "Clear [Alt+C]"
        CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "C")
        CType(ctrl, IAttributeAccessor).SetAttribute("title", "Clear search")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control2(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <table cellspacing=""0"" cellpadding=""0"" style=""width:75%;"">" & vbCrLf & "             <tr>" & vbCrLf & "                <td style=""width:5%;text-align:right;padding-right:10px;"">From</td>" & vbCrLf & "                <td style=""width:10%;"">"))
        Dim fromDate As HtmlInputText = __BuildControltxtFDate()
        parser.AddParsedSubObject(fromDate)
        parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                <td style=""width:5%;text-align:right;padding-right:10px;"">To</td>" & vbCrLf & "                <td style=""width:10%;"">"))
        Dim toDate As HtmlInputText = __BuildControltxtTDate()
        parser.AddParsedSubObject(toDate)
        parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                <td style=""width:5%;text-align:right;padding-right:10px;"">Bill#</td>" & vbCrLf & "                <td style=""width:10%;"">"))
        Dim billNo As HtmlInputText = __BuildControltxtBillno()
        parser.AddParsedSubObject(billNo)
        parser.AddParsedSubObject(New LiteralControl("</td>               " & vbCrLf & "                <td style=""width:5%;text-align:right;padding-right:10px;"">Bill Type</td>" & vbCrLf & "                <td style=""width:10%;"">"))
        Dim billType As DropDownList = __BuildControlddlBill()
        parser.AddParsedSubObject(billType)
        parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                <td style=""text-align:right;padding-right:10px;"">Net Amount</td>" & vbCrLf & "                <td>" & vbCrLf & "                    "))
        Dim criteria As DropDownList = __BuildControlddlCriteria()
        parser.AddParsedSubObject(criteria)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Dim amount As HtmlInputText = __BuildControltxtAmount()
        parser.AddParsedSubObject(amount)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </td>" & vbCrLf & "                <td></td>" & vbCrLf & "             </tr>" & vbCrLf & "             <tr>" & vbCrLf & "                <td style=""text-align:right;padding-right:10px;"">Patient Name</td>" & vbCrLf & "                <td colspan=""3"" style="""">"))
        Dim patientName As HtmlInputText = __BuildControltxtPatientName()
        parser.AddParsedSubObject(patientName)
        parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                <td style=""text-align:right;padding-right:10px;"">Patient ID</td>" & vbCrLf & "                <td style="""">"))
        Dim patientNo As HtmlInputText = __BuildControltxtPatientNo()
        parser.AddParsedSubObject(patientNo)
        parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                <td colspan=""2"" style=""text-align:right;""> <span class=""Spacer""></span>" & vbCrLf & "                "))
        Dim searchButton As HtmlInputButton = __BuildControlbtnSearch()
        parser.AddParsedSubObject(searchButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                 "))
        Dim clearButton As HtmlInputButton = __BuildControlbtnClear()
        parser.AddParsedSubObject(clearButton)
        parser.AddParsedSubObject(New LiteralControl("                " & vbCrLf & "                 </td>" & vbCrLf & "             </tr>" & vbCrLf & "            </table>" & vbCrLf & "                " & vbCrLf & "               " & vbCrLf & "            "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdatepanel_Master1() As UpdatePanel
        Dim ctrl As New UpdatePanel()
        Updatepanel_Master1 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control2))
        ctrl.ID = "Updatepanel_Master1"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:100%;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control17(ByVal __ctrl As PagerSettings)
        __ctrl.Mode = PagerButtons.NumericFirstLast
        __ctrl.FirstPageText = "First"
        __ctrl.NextPageText = "Next"
        __ctrl.PreviousPageText = "Prev."
        __ctrl.LastPageText = "Last"
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control18(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "pgr"
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                                                           ")
        ctrl.SetStaticString(1, vbCrLf & "                                                                           ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control22
        Return ctrl
    End Function

    Public Sub __DataBind__control22(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
        target.SetDataBoundString(0, Convert.ToString(container.DataItemIndex + 1, CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        ctrl.ID = "hidSlno"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control23
        Return ctrl
    End Function

    Public Sub __DataBinding__control23(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
        target.Value = Convert.ToString(container.DataItemIndex + 1, CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control21(ByVal __ctrl As Control)
        Dim serialLiteral As DataBoundLiteralControl = __BuildControl__control22()
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(serialLiteral)
        Dim serialHidden As HtmlInputHidden = __BuildControl__control23()
        parser.AddParsedSubObject(serialHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        "))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control24(ByVal __ctrl As TableItemStyle)
        __ctrl.Width = New Unit(2, UnitType.Percentage)
        __ctrl.Font.Names = New String() {"Arial"}
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control25(ByVal __ctrl As TableItemStyle)
        __ctrl.Font.Names = New String() {"Arial"}
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control21), Nothing)
        field.HeaderText = "Sl#"
        __BuildControl__control24(field.HeaderStyle)
        __BuildControl__control25(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control27(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(8, UnitType.Percentage)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control28(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control26() As BoundField
        Dim field As New BoundField()
        field.DataField = "BMD_DATE"
        field.HeaderText = "Date"
        __BuildControl__control27(field.HeaderStyle)
        __BuildControl__control28(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control30(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(6, UnitType.Percentage)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control31(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control29() As BoundField
        Dim field As New BoundField()
        field.DataField = "BM_NO"
        field.HeaderText = "Bill#"
        __BuildControl__control30(field.HeaderStyle)
        __BuildControl__control31(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control34() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                                                           ")
        ctrl.SetStaticString(1, vbCrLf & "                                                                        ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control34
        Return ctrl
    End Function

    Public Sub __DataBind__control34(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
        target.SetDataBoundString(0, Convert.ToString(IIf(container.DataItem("BMC_IPOP") = "I", "IP", "OP"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control33(ByVal __ctrl As Control)
        Dim typeLiteral As DataBoundLiteralControl = __BuildControl__control34()
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(typeLiteral)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control35(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
        __ctrl.Width = New Unit(3, UnitType.Percentage)
        __ctrl.Font.Names = New String() {"Arial"}
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control36(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Font.Names = New String() {"Arial"}
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control32() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control33), Nothing)
        field.HeaderText = "Type"
        __BuildControl__control35(field.HeaderStyle)
        __BuildControl__control36(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control38(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(6, UnitType.Percentage)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control39(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control37() As BoundField
        Dim field As New BoundField()
        field.DataField = "PAYMENTTYPE"
        field.HeaderText = "Payment Type"
        __BuildControl__control38(field.HeaderStyle)
        __BuildControl__control39(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control41(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(8, UnitType.Percentage)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control42(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control40() As BoundField
        Dim field As New BoundField()
        field.DataField = "PT_NO"
        field.HeaderText = "Patient ID"
        __BuildControl__control41(field.HeaderStyle)
        __BuildControl__control42(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control45() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(4, 3)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                                                            <img id=""imgPatient"" alt="""" class=""PLink"" data-docode='")
        ctrl.SetStaticString(1, "' " & vbCrLf & "                                                                                data-ptno='")
        ctrl.SetStaticString(2, "' src='")
        ctrl.SetStaticString(3, "'" & vbCrLf & "                                                                                style=""height: 20px;"" />" & vbCrLf & "                                                                           ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control45
        Return ctrl
    End Function

    Public Sub __DataBind__control45(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("DO_CODE"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, Convert.ToString(Me.Eval("PT_NO"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(2, Convert.ToString(IIf(Me.Eval("PatientPhoto").ToString() = "", "../Img/nophoto.png", Me.Eval("Photo") & Me.Eval("PatientPhoto")), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control46() As Label
        Dim ctrl As New Label()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SAC_ALIAS"
        ctrl.CssClass = "spnPatientName"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control46
        Return ctrl
    End Function

    Public Sub __DataBinding__control46(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As Label = CType(sender, Label)
        target.Text = Server.HtmlEncode(Me.Eval("SAC_ALIAS").ToString().Replace(".", "") & ". " & Me.Eval("PTC_NAME"))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control44(ByVal __ctrl As Control)
        Dim photoLiteral As DataBoundLiteralControl = __BuildControl__control45()
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(photoLiteral)
        Dim nameLabel As Label = __BuildControl__control46()
        parser.AddParsedSubObject(nameLabel)
        parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                                                        "))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control47(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(15, UnitType.Percentage)
        __ctrl.Font.Names = New String() {"Arial"}
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control48(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.CssClass = "PInfoTd"
        __ctrl.Font.Names = New String() {"Arial"}
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control43() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control44), Nothing)
        field.HeaderText = "Patient Name"
        __BuildControl__control47(field.HeaderStyle)
        __BuildControl__control48(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control51() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                                                           ")
        ctrl.SetStaticString(1, vbCrLf & "                                                                        ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control51
        Return ctrl
    End Function

    Public Sub __DataBind__control51(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
        target.SetDataBoundString(0, FormatNumber(container.DataItem("BMN_NETAMT"), CInt(Val(hidDecimal.Value))))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control50(ByVal __ctrl As Control)
        Dim amountLiteral As DataBoundLiteralControl = __BuildControl__control51()
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(amountLiteral)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control52(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "Amount"
        __ctrl.HorizontalAlign = HorizontalAlign.Right
        __ctrl.Width = New Unit(10, UnitType.Percentage)
        __ctrl.Font.Names = New String() {"Arial"}
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control53(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "Amount"
        __ctrl.HorizontalAlign = HorizontalAlign.Right
        __ctrl.Font.Names = New String() {"Arial"}
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control49() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control50), Nothing)
        field.HeaderText = "Amount"
        __BuildControl__control52(field.HeaderStyle)
        __BuildControl__control53(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control56() As Label
        Dim ctrl As New Label()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblDoctor"
        ctrl.CssClass = "spnPatientName"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control56
        Return ctrl
    End Function

    Public Sub __DataBinding__control56(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As Label = CType(sender, Label)
        target.Text = Convert.ToString(Me.Eval("DOC_NAME"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control55(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                           "))
        Dim doctorLabel As Label = __BuildControl__control56()
        parser.AddParsedSubObject(doctorLabel)
        parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                                                        "))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control57(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(15, UnitType.Percentage)
        __ctrl.Font.Names = New String() {"Arial"}
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control58(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Font.Names = New String() {"Arial"}
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control54() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control55), Nothing)
        field.HeaderText = "Doctor Name"
        __BuildControl__control57(field.HeaderStyle)
        __BuildControl__control58(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control61() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                                                         ")
        ctrl.SetStaticString(1, "                                                                          " & vbCrLf & "                                                                           ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control61
        Return ctrl
    End Function

    Public Sub __DataBind__control61(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
        target.SetDataBoundString(0, Convert.ToString(IIf(container.DataItem("CancelStatus") = "Cancelled", "<div class='Cancelled RowLegend'>Cancelled</div> ", ""), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control62() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdfbmcslno"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control62
        Return ctrl
    End Function

    Public Sub __DataBinding__control62(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
        target.Value = Convert.ToString(container.DataItem("BMC_SLNO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control60(ByVal __ctrl As Control)
        Dim statusLiteral As DataBoundLiteralControl = __BuildControl__control61()
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(statusLiteral)
        Dim serialHidden As HtmlInputHidden = __BuildControl__control62()
        parser.AddParsedSubObject(serialHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        "))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control63(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(10, UnitType.Percentage)
        __ctrl.Font.Names = New String() {"Arial"}
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control64(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Font.Names = New String() {"Arial"}
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control59() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control60), Nothing)
        field.HeaderText = "Status"
        __BuildControl__control63(field.HeaderStyle)
        __BuildControl__control64(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control67() As Label
        Dim ctrl As New Label()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblUser"
        ctrl.CssClass = "spnPatientName"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control67
        Return ctrl
    End Function

    Public Sub __DataBinding__control67(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As Label = CType(sender, Label)
        target.Text = Convert.ToString(Me.Eval("UserName"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control66(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                           "))
        Dim userLabel As Label = __BuildControl__control67()
        parser.AddParsedSubObject(userLabel)
        parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                                                        "))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control68(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Width = New Unit(15, UnitType.Percentage)
        __ctrl.Font.Names = New String() {"Arial"}
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control69(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Font.Names = New String() {"Arial"}
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control65() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control66), Nothing)
        field.HeaderText = "User"
        __BuildControl__control68(field.HeaderStyle)
        __BuildControl__control69(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control19(ByVal __ctrl As DataControlFieldCollection)
        Dim serialField As TemplateField = __BuildControl__control20()
        __ctrl.Add(serialField)
        Dim dateField As BoundField = __BuildControl__control26()
        __ctrl.Add(dateField)
        Dim billNoField As BoundField = __BuildControl__control29()
        __ctrl.Add(billNoField)
        Dim typeField As TemplateField = __BuildControl__control32()
        __ctrl.Add(typeField)
        Dim paymentTypeField As BoundField = __BuildControl__control37()
        __ctrl.Add(paymentTypeField)
        Dim patientIdField As BoundField = __BuildControl__control40()
        __ctrl.Add(patientIdField)
        Dim patientNameField As TemplateField = __BuildControl__control43()
        __ctrl.Add(patientNameField)
        Dim amountField As TemplateField = __BuildControl__control49()
        __ctrl.Add(amountField)
        Dim doctorField As TemplateField = __BuildControl__control54()
        __ctrl.Add(doctorField)
        Dim statusField As TemplateField = __BuildControl__control59()
        __ctrl.Add(statusField)
        Dim userField As TemplateField = __BuildControl__control65()
        __ctrl.Add(userField)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlgrdBillSearch() As GridView
        Dim ctrl As New GridView()
        grdBillSearch = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "grdBillSearch"
        ctrl.ClientIDMode = ClientIDMode.Static
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top:0px;")
        ctrl.CssClass = "CommonTable"
        ctrl.AllowSorting = True
        ctrl.AutoGenerateColumns = False
        ctrl.BorderStyle = BorderStyle.None
        ctrl.CellPadding = 4
        ctrl.AllowPaging = True
        ctrl.ShowHeaderWhenEmpty = True
        ctrl.GridLines = GridLines.None
        ctrl.Width = New Unit(100, UnitType.Percentage)
        ctrl.PageSize = 12
        __BuildControl__control17(ctrl.PagerSettings)
        __BuildControl__control18(ctrl.PagerStyle)
        __BuildControl__control19(ctrl.Columns)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivRightSummary() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        DivRightSummary = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivRightSummary"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "LGShadow")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 437px; top: 145px;")
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control16(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19494, 389, True))
        Dim grid As GridView = __BuildControlgrdBillSearch()
        parser.AddParsedSubObject(grid)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19883, 529, True))
        Dim summary As HtmlGenericControl = __BuildControlDivRightSummary()
        parser.AddParsedSubObject(summary)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "         "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control71() As AsyncPostBackTrigger
        Dim trigger As New AsyncPostBackTrigger()
        trigger.ControlID = "btnSearch"
        trigger.EventName = "ServerClick"
        Return trigger
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control72() As AsyncPostBackTrigger
        Dim trigger As New AsyncPostBackTrigger()
        trigger.ControlID = "btnClear"
        trigger.EventName = "ServerClick"
        Return trigger
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control70(ByVal __ctrl As UpdatePanelTriggerCollection)
        Dim searchTrigger As AsyncPostBackTrigger = __BuildControl__control71()
        __ctrl.Add(searchTrigger)
        Dim clearTrigger As AsyncPostBackTrigger = __BuildControl__control72()
        __ctrl.Add(clearTrigger)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanel2() As UpdatePanel
        Dim ctrl As New UpdatePanel()
        UpdatePanel2 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control16))
        ctrl.ID = "UpdatePanel2"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%;height: 100%;")
        __BuildControl__control70(ctrl.Triggers)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control73(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div class=""divLoadStatus"">" & vbCrLf & "                Processing.. Please Wait...</div>" & vbCrLf & "        "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControldivLoadMessage() As UpdateProgress
        Dim ctrl As New UpdateProgress()
        divLoadMessage = ctrl
        ctrl.TemplateControl = Me
        ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control73))
        ctrl.ID = "divLoadMessage"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlname() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("h1")
        name = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "AppStatus")
        ctrl.ID = "name"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbillno() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("h1")
        billno = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
        ctrl.ID = "billno"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlptno() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("h1")
        ptno = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
        ctrl.ID = "ptno"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbilldate() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("h1")
        billdate = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
        ctrl.ID = "billdate"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbilltype() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("h1")
        billtype = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
        ctrl.ID = "billtype"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlnet() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("h1")
        net = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
        ctrl.ID = "net"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCancelRemarks() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtCancelRemarks = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtCancelRemarks"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText Mandatory")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "")
        ctrl.Rows = 10
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "500")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 10px; width: 90%; margin-bottom: 10px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdbillno() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdbillno = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hdbillno"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.Value = ""
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidAmount() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidAmount = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidAmount"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlContent2(ByVal __ctrl As Control)
        __ctrl.ClientIDMode = ClientIDMode.Static
        Dim editRights As HtmlInputHidden = __BuildControlhideditrights()
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(editRights)
        Dim deleteRight As HtmlInputHidden = __BuildControlhiddelright()
        parser.AddParsedSubObject(deleteRight)
        Dim decimalHidden As HtmlInputHidden = __BuildControlhidDecimal()
        parser.AddParsedSubObject(decimalHidden)
        Dim heightHidden As HtmlInputHidden = __BuildControlhidHeight()
        parser.AddParsedSubObject(heightHidden)
        Dim masterPanel As UpdatePanel = __BuildControlUpdatepanel_Master1()
        parser.AddParsedSubObject(masterPanel)
        Dim resultPanel As UpdatePanel = __BuildControlUpdatePanel2()
        parser.AddParsedSubObject(resultPanel)
        Dim loadMessage As UpdateProgress = __BuildControldivLoadMessage()
        parser.AddParsedSubObject(loadMessage)
        Dim nameHeading As HtmlGenericControl = __BuildControlname()
        parser.AddParsedSubObject(nameHeading)
        Dim billNoHeading As HtmlGenericControl = __BuildControlbillno()
        parser.AddParsedSubObject(billNoHeading)
        Dim patientNoHeading As HtmlGenericControl = __BuildControlptno()
        parser.AddParsedSubObject(patientNoHeading)
        Dim billDateHeading As HtmlGenericControl = __BuildControlbilldate()
        parser.AddParsedSubObject(billDateHeading)
        Dim billTypeHeading As HtmlGenericControl = __BuildControlbilltype()
        parser.AddParsedSubObject(billTypeHeading)
        Dim netHeading As HtmlGenericControl = __BuildControlnet()
        parser.AddParsedSubObject(netHeading)
        Dim cancelRemarks As HtmlTextArea = __BuildControltxtCancelRemarks()
        parser.AddParsedSubObject(cancelRemarks)
        Dim billNoHidden As HtmlInputHidden = __BuildControlhdbillno()
        parser.AddParsedSubObject(billNoHidden)
        Dim amountHidden As HtmlInputHidden = __BuildControlhidAmount()
        parser.AddParsedSubObject(amountHidden)
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf __RenderContent2))
    End Sub

    Private Sub __RenderContent2(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        Me.WriteUTF8ResourceString(__w, 20412, 821, True)
        __w.Write(DateTime.Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture))
        __w.Write("' />" & vbCrLf & "        <input type=""hidden"" id=""txtDocScreen"" />" & vbCrLf & "        <input type=""hidden"" id=""hdnClose"" />" & vbCrLf & "        <input type=""hidden"" id=""hdnPfbSlNo"" />" & vbCrLf & "        <input type=""hidden"" id=""hdnScreen"" />      " & vbCrLf & "        ")
        parameterContainer.Controls(0).RenderControl(__w)
        __w.Write("                " & vbCrLf & "        ")
        parameterContainer.Controls(1).RenderControl(__w)
        __w.Write(vbCrLf & "        ")
        parameterContainer.Controls(2).RenderControl(__w)
        __w.Write(vbCrLf & "        ")
        parameterContainer.Controls(3).RenderControl(__w)
        __w.Write(vbCrLf & "    </div>" & vbCrLf & "    <div id=""DivDashBoardOP"" class=""LGShadow HiddenSummary"" style=""height:466px;""> " & vbCrLf & "    <h1>BILL SEARCH</h1>" & vbCrLf & "    <div style=""width:100%;box-sizing:border-box;padding:3px;margin-top: -8px;"">" & vbCrLf & "    <div id=""DivSearch"" >    " & vbCrLf & "        ")
        parameterContainer.Controls(4).RenderControl(__w)
        __w.Write(vbCrLf & "    </div>" & vbCrLf & "    </div>" & vbCrLf & "    <div id=""DivContent"" style=""height:466px;"">    " & vbCrLf & "      ")
        parameterContainer.Controls(5).RenderControl(__w)
        __w.Write(vbCrLf & "    </div>" & vbCrLf & "    </div>" & vbCrLf & "    ")
        parameterContainer.Controls(6).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 21233, 390, True)
        parameterContainer.Controls(7).RenderControl(__w)
        __w.Write(vbCrLf & "        <h1 nowrap class=""Label"">" & vbCrLf & "            Bill #</h1>" & vbCrLf & "        ")
        parameterContainer.Controls(8).RenderControl(__w)
        __w.Write(vbCrLf & "        <h1 nowrap class=""Label"">" & vbCrLf & "            Patient ID</h1>" & vbCrLf & "        ")
        parameterContainer.Controls(9).RenderControl(__w)
        __w.Write(vbCrLf & "        <h1 nowrap class=""Label"">" & vbCrLf & "            Bill Date</h1>" & vbCrLf & "        ")
        parameterContainer.Controls(10).RenderControl(__w)
        __w.Write(vbCrLf & "        <h1 nowrap class=""Label"">" & vbCrLf & "            Bill Type</h1>" & vbCrLf & "        ")
        parameterContainer.Controls(11).RenderControl(__w)
        __w.Write(vbCrLf & "        <h1 nowrap class=""Label"">" & vbCrLf & "            Net Amount</h1>" & vbCrLf & "        ")
        parameterContainer.Controls(12).RenderControl(__w)
        __w.Write(vbCrLf & "        <h1 nowrap class=""Label"">" & vbCrLf & "            Reason of Cancellation</h1>" & vbCrLf & "        ")
        parameterContainer.Controls(13).RenderControl(__w)
        __w.Write(vbCrLf & "        ")
        parameterContainer.Controls(14).RenderControl(__w)
        __w.Write("     " & vbCrLf & "         ")
        parameterContainer.Controls(15).RenderControl(__w)
        __w.Write("   " & vbCrLf & "    </div>" & vbCrLf & "    " & vbCrLf)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As billing_billingsearch_aspx)
        __ctrl.MasterPageFile = "~/Billing/BillingHome.master"
        Me.InitializeCulture()
        Me.AddContentTemplate("MasterHead", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControlContent1)))
        Me.AddContentTemplate("DoctorContentPlaceHolder", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControlContent2)))
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        parser.AddParsedSubObject(New LiteralControl(vbCrLf))
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 1459074568
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
