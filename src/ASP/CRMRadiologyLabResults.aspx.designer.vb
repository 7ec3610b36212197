Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
<Global.System.Runtime.CompilerServices.CompilerGlobalScope()>
Public Class crm_crmradiologylabresults_aspx
    Inherits Global.CRM_RadiologyLabResults

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/CRM/CRMRadiologyLabResults.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies(1) As String
            dependencies(0) = "~/CRM/CRMRadiologyLabResults.aspx"
            dependencies(1) = "~/CRM/CRMRadiologyLabResults.aspx.vb"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        Me.Server.ScriptTimeout = 30000000
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As HtmlTitle
        Dim ctrl As HtmlTitle = New HtmlTitle()
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "css/buttons.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "css/style.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "shortcut icon")
        ctrl.Href = "Img/favicon.ico"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As HtmlHead
        Dim headControl As HtmlHead = New HtmlHead("head")
        Dim titleControl As HtmlTitle = Me.__BuildControl__control3()
        Dim buttonsLink As HtmlLink
        Dim styleLink As HtmlLink
        Dim jqueryUiLink As HtmlLink
        Dim iconLink As HtmlLink
        Dim parser As IParserAccessor = headControl
        parser.AddParsedSubObject(titleControl)
        buttonsLink = Me.__BuildControl__control4()
        parser.AddParsedSubObject(buttonsLink)
        styleLink = Me.__BuildControl__control5()
        parser.AddParsedSubObject(styleLink)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <script src=""../jqueryui/js/jquery-1.10.2.js""></script>" & vbCrLf & "    "))
        jqueryUiLink = Me.__BuildControl__control6()
        parser.AddParsedSubObject(jqueryUiLink)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <script src=""../jqueryui/js/jquery-ui-1.10.0.custom.js""></script>" & vbCrLf & "    "))
        iconLink = Me.__BuildControl__control7()
        parser.AddParsedSubObject(iconLink)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 7132, True))
        Return headControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlscriptmgr1() As ScriptManager
        Dim ctrl As ScriptManager = New ScriptManager()
        scriptmgr1 = ctrl
        ctrl.ID = "scriptmgr1"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnBillNo() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnBillNo = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnBillNo"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnDate() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnDate = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnDate"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnBill() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnBill = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnBill"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnRepType() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnRepType = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnRepType"
        ctrl.Value = "L"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnSelectId() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnSelectId = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnSelectId"
        ctrl.Value = ""
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnSelectedDisplay() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnSelectedDisplay = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnSelectedDisplay"
        ctrl.Value = ""
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblPatientId() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("label")
        lblPatientId = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "lblPatientId"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblPatientName() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("label")
        lblPatientName = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "lblPatientName"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblGender() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("label")
        lblGender = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "lblGender"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblAge() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("label")
        lblAge = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "lblAge"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control9(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7132, 813, True))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                        <tr bgcolor=""#fcfcfc"">" & vbCrLf & "                            <td>" & vbCrLf & "                                ")
        ctrl.SetStaticString(1, vbCrLf & "                            </td>" & vbCrLf & "                            <td class=""btnclass"">" & vbCrLf & "                                <div class=""NewButton"">" & vbCrLf & "                                    " & vbCrLf & "                                    ")
        ctrl.SetStaticString(2, "</div>" & vbCrLf & "                                ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control11
        Return ctrl
    End Function

    Public Sub __DataBind__control11(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(item.ItemIndex + 1, CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, Convert.ToString(item.DataItem("BM_NO"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidbmcslno"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control12
        Return ctrl
    End Function

    Public Sub __DataBinding__control12(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("BMC_SLNO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidbill"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control13
        Return ctrl
    End Function

    Public Sub __DataBinding__control13(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("BM_NO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                ")
        ctrl.SetStaticString(1, vbCrLf & "                                ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control14
        Return ctrl
    End Function

    Public Sub __DataBind__control14(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(DataBinder.Eval(item.DataItem, "BMD_DATE", "{0:dd/MM/yyyy}"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnDatetbl"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control15
        Return ctrl
    End Function

    Public Sub __DataBinding__control15(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(If(IsDBNull(item.DataItem("BMD_DATE")), "", New GenFunction().GetDateString(CDate(item.DataItem("BMD_DATE")), "dd/MM/yyyy")), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control10(ByVal __ctrl As Control)
        Dim rowLiteral As DataBoundLiteralControl = Me.__BuildControl__control11()
        Dim slnoHidden As HtmlInputHidden
        Dim billHidden As HtmlInputHidden
        Dim dateLiteral As DataBoundLiteralControl
        Dim dateHidden As HtmlInputHidden
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(rowLiteral)
        slnoHidden = Me.__BuildControl__control12()
        parser.AddParsedSubObject(slnoHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        billHidden = Me.__BuildControl__control13()
        parser.AddParsedSubObject(billHidden)
        dateLiteral = Me.__BuildControl__control14()
        parser.AddParsedSubObject(dateLiteral)
        dateHidden = Me.__BuildControl__control15()
        parser.AddParsedSubObject(dateHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                          " & vbCrLf & "                        </tr>" & vbCrLf & "                    "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                        <tr bgcolor=""#f5f5f5"">" & vbCrLf & "                            <td>" & vbCrLf & "                                ")
        ctrl.SetStaticString(1, vbCrLf & "                            </td>" & vbCrLf & "                            <td class=""btnclass"">" & vbCrLf & "                                <div class=""NewButton"">" & vbCrLf & "                                    " & vbCrLf & "                                    ")
        ctrl.SetStaticString(2, "</div>" & vbCrLf & "                                ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control17
        Return ctrl
    End Function

    Public Sub __DataBind__control17(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(item.ItemIndex + 1, CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, Convert.ToString(item.DataItem("BM_NO"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidbmcslno"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control18
        Return ctrl
    End Function

    Public Sub __DataBinding__control18(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("BMC_SLNO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidbill"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control19
        Return ctrl
    End Function

    Public Sub __DataBinding__control19(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("BM_NO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                ")
        ctrl.SetStaticString(1, vbCrLf & "                                ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control20
        Return ctrl
    End Function

    Public Sub __DataBind__control20(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(DataBinder.Eval(item.DataItem, "BMD_DATE", "{0:dd/MM/yyyy}"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnDatetbl"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control21
        Return ctrl
    End Function

    Public Sub __DataBinding__control21(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(If(IsDBNull(item.DataItem("BMD_DATE")), "", New GenFunction().GetDateString(CDate(item.DataItem("BMD_DATE")), "dd/MM/yyyy")), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control16(ByVal __ctrl As Control)
        Dim rowLiteral As DataBoundLiteralControl = Me.__BuildControl__control17()
        Dim slnoHidden As HtmlInputHidden
        Dim billHidden As HtmlInputHidden
        Dim dateLiteral As DataBoundLiteralControl
        Dim dateHidden As HtmlInputHidden
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(rowLiteral)
        slnoHidden = Me.__BuildControl__control18()
        parser.AddParsedSubObject(slnoHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        billHidden = Me.__BuildControl__control19()
        parser.AddParsedSubObject(billHidden)
        dateLiteral = Me.__BuildControl__control20()
        parser.AddParsedSubObject(dateLiteral)
        dateHidden = Me.__BuildControl__control21()
        parser.AddParsedSubObject(dateHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                            </td>" & vbCrLf & "                      " & vbCrLf & "                        </tr>" & vbCrLf & "                    "))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control22(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </table>" & vbCrLf & "                    "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlrptList() As Repeater
        Dim ctrl As Repeater = New Repeater()
        rptList = ctrl
        ctrl.TemplateControl = Me
        ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control9))
        ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control10))
        ctrl.AlternatingItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control16))
        ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control22))
        ctrl.ID = "rptList"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblbillno() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("label")
        lblbillno = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding-right: 2%;")
        ctrl.ID = "lblbillno"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblbilldate() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("label")
        lblbilldate = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding-right: 2%;")
        ctrl.ID = "lblbilldate"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblresult() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("label")
        lblresult = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "lblresult"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding-right:2%;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnview() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        btnview = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "option_box")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: right; margin-top: -3px; display: none; margin-right: 0%;")
        ctrl.ID = "btnview"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7945, 301, True))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control23(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8246, 1001, True))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(4, 3)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                        <tr bgcolor=""#fcfcfc"">" & vbCrLf & "                            <td>" & vbCrLf & "                                ")
        ctrl.SetStaticString(1, vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                ")
        ctrl.SetStaticString(2, vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                ")
        ctrl.SetStaticString(3, vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control25
        Return ctrl
    End Function

    Public Sub __DataBind__control25(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(item.ItemIndex + 1, CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, Convert.ToString(item.DataItem("PDC_DESC"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(2, Convert.ToString(If(item.DataItem("TSC_CHECKED") = "Y", "<span class='Legend LGBorder Visit' style='min-width:0px;'><b>Yes</b></span>", "<span class='Legend LGBorder Cancel' style='min-width:0px;'><b>No</b></span>"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control26() As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkPrint"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "chkclass")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control26
        Return ctrl
    End Function

    Public Sub __DataBinding__control26(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputCheckBox = CType(sender, HtmlInputCheckBox)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Visible = CBool(IIf(item.DataItem("TSC_CHECKED") = "Y", True, False))
        target.Checked = CBool(IIf(item.DataItem("TSC_PRINTED") = "Y", True, False))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control27() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidPbmcslno"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control27
        Return ctrl
    End Function

    Public Sub __DataBinding__control27(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("BMC_SLNO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control28() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidPbmno"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control28
        Return ctrl
    End Function

    Public Sub __DataBinding__control28(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("BM_NO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control29() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidPbmccnt"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control29
        Return ctrl
    End Function

    Public Sub __DataBinding__control29(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("BMC_CNT"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control30() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidPpdcode"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control30
        Return ctrl
    End Function

    Public Sub __DataBinding__control30(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("PD_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control31() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidPpdsubcode"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control31
        Return ctrl
    End Function

    Public Sub __DataBinding__control31(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("TSC_PDCODESUB"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control32() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidPpgcode"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control32
        Return ctrl
    End Function

    Public Sub __DataBinding__control32(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("PG_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control33() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidreptype"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control33
        Return ctrl
    End Function

    Public Sub __DataBinding__control33(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("PDC_REPTYPE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control24(ByVal __ctrl As Control)
        Dim rowLiteral As DataBoundLiteralControl = Me.__BuildControl__control25()
        Dim printCheckBox As HtmlInputCheckBox
        Dim slnoHidden As HtmlInputHidden
        Dim billHidden As HtmlInputHidden
        Dim countHidden As HtmlInputHidden
        Dim codeHidden As HtmlInputHidden
        Dim subCodeHidden As HtmlInputHidden
        Dim groupHidden As HtmlInputHidden
        Dim repTypeHidden As HtmlInputHidden
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(rowLiteral)
        printCheckBox = Me.__BuildControl__control26()
        parser.AddParsedSubObject(printCheckBox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        slnoHidden = Me.__BuildControl__control27()
        parser.AddParsedSubObject(slnoHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        billHidden = Me.__BuildControl__control28()
        parser.AddParsedSubObject(billHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        countHidden = Me.__BuildControl__control29()
        parser.AddParsedSubObject(countHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        codeHidden = Me.__BuildControl__control30()
        parser.AddParsedSubObject(codeHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        subCodeHidden = Me.__BuildControl__control31()
        parser.AddParsedSubObject(subCodeHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        groupHidden = Me.__BuildControl__control32()
        parser.AddParsedSubObject(groupHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        repTypeHidden = Me.__BuildControl__control33()
        parser.AddParsedSubObject(repTypeHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                    "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control35() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(4, 3)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                        <tr bgcolor=""#f5f5f5"">" & vbCrLf & "                            <td>" & vbCrLf & "                                ")
        ctrl.SetStaticString(1, vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                ")
        ctrl.SetStaticString(2, vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                ")
        ctrl.SetStaticString(3, vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control35
        Return ctrl
    End Function

    Public Sub __DataBind__control35(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(item.ItemIndex + 1, CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, Convert.ToString(item.DataItem("PDC_DESC"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(2, Convert.ToString(If(item.DataItem("TSC_CHECKED") = "Y", "<span class='Legend LGBorder Visit' style='min-width:0px;'><b>Yes</b></span>", "<span class='Legend LGBorder Cancel' style='min-width:0px;'><b>No</b></span>"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control36() As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkPrint"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "chkclass")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control36
        Return ctrl
    End Function

    Public Sub __DataBinding__control36(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputCheckBox = CType(sender, HtmlInputCheckBox)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Visible = CBool(IIf(item.DataItem("TSC_CHECKED") = "Y", True, False))
        target.Checked = CBool(IIf(item.DataItem("TSC_PRINTED") = "Y", True, False))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control37() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidpbmcslno"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control37
        Return ctrl
    End Function

    Public Sub __DataBinding__control37(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("bmc_slno"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control38() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidpbmno"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control38
        Return ctrl
    End Function

    Public Sub __DataBinding__control38(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("bm_no"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control39() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidpbmccnt"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control39
        Return ctrl
    End Function

    Public Sub __DataBinding__control39(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("bmc_cnt"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control40() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidppdcode"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control40
        Return ctrl
    End Function

    Public Sub __DataBinding__control40(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("pd_code"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control41() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidppdsubcode"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control41
        Return ctrl
    End Function

    Public Sub __DataBinding__control41(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("tsc_pdcodesub"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control42() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidppgcode"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control42
        Return ctrl
    End Function

    Public Sub __DataBinding__control42(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("pg_code"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control43() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidreptype"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control43
        Return ctrl
    End Function

    Public Sub __DataBinding__control43(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(item.DataItem("pdc_reptype"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control34(ByVal __ctrl As Control)
        Dim rowLiteral As DataBoundLiteralControl = Me.__BuildControl__control35()
        Dim printCheckBox As HtmlInputCheckBox
        Dim slnoHidden As HtmlInputHidden
        Dim billHidden As HtmlInputHidden
        Dim countHidden As HtmlInputHidden
        Dim codeHidden As HtmlInputHidden
        Dim subCodeHidden As HtmlInputHidden
        Dim groupHidden As HtmlInputHidden
        Dim repTypeHidden As HtmlInputHidden
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(rowLiteral)
        printCheckBox = Me.__BuildControl__control36()
        parser.AddParsedSubObject(printCheckBox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        slnoHidden = Me.__BuildControl__control37()
        parser.AddParsedSubObject(slnoHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        billHidden = Me.__BuildControl__control38()
        parser.AddParsedSubObject(billHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        countHidden = Me.__BuildControl__control39()
        parser.AddParsedSubObject(countHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        codeHidden = Me.__BuildControl__control40()
        parser.AddParsedSubObject(codeHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        subCodeHidden = Me.__BuildControl__control41()
        parser.AddParsedSubObject(subCodeHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        groupHidden = Me.__BuildControl__control42()
        parser.AddParsedSubObject(groupHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        repTypeHidden = Me.__BuildControl__control43()
        parser.AddParsedSubObject(repTypeHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                    "))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control44(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </table>" & vbCrLf & "                    "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlrptTest() As Repeater
        Dim ctrl As Repeater = New Repeater()
        rptTest = ctrl
        ctrl.TemplateControl = Me
        ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control23))
        ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control24))
        ctrl.AlternatingItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control34))
        ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control44))
        ctrl.ID = "rptTest"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnbind() As HtmlInputButton
        Dim ctrl As HtmlInputButton = New HtmlInputButton()
        btnbind = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnbind"
        ctrl.Value = "binddata"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnpreview() As HtmlInputButton
        Dim ctrl As HtmlInputButton = New HtmlInputButton()
        btnpreview = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnpreview"
        ctrl.Value = "Preview"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnReportType() As HtmlInputButton
        Dim ctrl As HtmlInputButton = New HtmlInputButton()
        btnReportType = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnReportType"
        CType(ctrl, IAttributeAccessor).SetAttribute("vale", "Report")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display:none;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control8(ByVal __ctrl As Control)
        Dim billNoHidden As HtmlInputHidden
        Dim dateHidden As HtmlInputHidden
        Dim billHidden As HtmlInputHidden
        Dim repTypeHidden As HtmlInputHidden
        Dim selectIdHidden As HtmlInputHidden
        Dim selectedDisplayHidden As HtmlInputHidden
        Dim patientIdLabel As HtmlGenericControl
        Dim patientNameLabel As HtmlGenericControl
        Dim genderLabel As HtmlGenericControl
        Dim ageLabel As HtmlGenericControl
        Dim listRepeater As Repeater
        Dim billNoLabel As HtmlGenericControl
        Dim billDateLabel As HtmlGenericControl
        Dim resultLabel As HtmlGenericControl
        Dim viewDiv As HtmlGenericControl
        Dim testRepeater As Repeater
        Dim bindButton As HtmlInputButton
        Dim previewButton As HtmlInputButton
        Dim reportTypeButton As HtmlInputButton
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9247, 618, True))
        billNoHidden = Me.__BuildControlhdnBillNo()
        parser.AddParsedSubObject(billNoHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                 "))
        dateHidden = Me.__BuildControlhdnDate()
        parser.AddParsedSubObject(dateHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                 "))
        billHidden = Me.__BuildControlhdnBill()
        parser.AddParsedSubObject(billHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                 "))
        repTypeHidden = Me.__BuildControlhdnRepType()
        parser.AddParsedSubObject(repTypeHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                 "))
        selectIdHidden = Me.__BuildControlhdnSelectId()
        parser.AddParsedSubObject(selectIdHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                 "))
        selectedDisplayHidden = Me.__BuildControlhdnSelectedDisplay()
        parser.AddParsedSubObject(selectedDisplayHidden)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9865, 265, True))
        patientIdLabel = Me.__BuildControllblPatientId()
        parser.AddParsedSubObject(patientIdLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                     </b>" & vbCrLf & "                     &nbsp;| &nbsp;" & vbCrLf & "                     <b>" & vbCrLf & "                        Patient Name : "))
        patientNameLabel = Me.__BuildControllblPatientName()
        parser.AddParsedSubObject(patientNameLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                     </b>" & vbCrLf & "                     &nbsp;| &nbsp;" & vbCrLf & "                     <b>" & vbCrLf & "                         Gender :  "))
        genderLabel = Me.__BuildControllblGender()
        parser.AddParsedSubObject(genderLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                     </b>" & vbCrLf & "                     &nbsp;| &nbsp;" & vbCrLf & "                     <b>" & vbCrLf & "                         Age : "))
        ageLabel = Me.__BuildControllblAge()
        parser.AddParsedSubObject(ageLabel)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10130, 357, True))
        listRepeater = Me.__BuildControlrptList()
        parser.AddParsedSubObject(listRepeater)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10487, 454, True))
        billNoLabel = Me.__BuildControllblbillno()
        parser.AddParsedSubObject(billNoLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </b>Date: <b>" & vbCrLf & "                        "))
        billDateLabel = Me.__BuildControllblbilldate()
        parser.AddParsedSubObject(billDateLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </b>" & vbCrLf & "                  " & vbCrLf & "                      <b>" & vbCrLf & "                          "))
        resultLabel = Me.__BuildControllblresult()
        parser.AddParsedSubObject(resultLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                      </b>" & vbCrLf & "                    "))
        viewDiv = Me.__BuildControlbtnview()
        parser.AddParsedSubObject(viewDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                </div>" & vbCrLf & "                 <!--Div To Load Procedure Corresponding to bill number-->" & vbCrLf & vbCrLf & "                 <div>" & vbCrLf & "                     "))
        testRepeater = Me.__BuildControlrptTest()
        parser.AddParsedSubObject(testRepeater)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                      "))
        bindButton = Me.__BuildControlbtnbind()
        parser.AddParsedSubObject(bindButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                      "))
        previewButton = Me.__BuildControlbtnpreview()
        parser.AddParsedSubObject(previewButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                     "))
        reportTypeButton = Me.__BuildControlbtnReportType()
        parser.AddParsedSubObject(reportTypeButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                 </div>" & vbCrLf & vbCrLf & "             </div>" & vbCrLf & "         "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePnl() As UpdatePanel
        Dim ctrl As UpdatePanel = New UpdatePanel()
        UpdatePnl = ctrl
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control8))
        ctrl.ID = "UpdatePnl"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        Dim ctrl As HtmlForm = New HtmlForm()
        form1 = ctrl
        ctrl.ID = "form1"
        Dim scriptManagerControl As ScriptManager
        Dim updatePanelControl As UpdatePanel
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        scriptManagerControl = Me.__BuildControlscriptmgr1()
        parser.AddParsedSubObject(scriptManagerControl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div class=""content_box"">" & vbCrLf & "     "))
        updatePanelControl = Me.__BuildControlUpdatePnl()
        parser.AddParsedSubObject(updatePanelControl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "    </div>" & vbCrLf & "    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlPrintPreviewFrame() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("iframe")
        PrintPreviewFrame = ctrl
        ctrl.ID = "PrintPreviewFrame"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display:none;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As crm_crmradiologylabresults_aspx)
        Me.InitializeCulture()
        Dim headControl As HtmlHead
        Dim formControl As HtmlForm
        Dim frameControl As HtmlGenericControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        headControl = Me.__BuildControl__control2()
        parser.AddParsedSubObject(headControl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body style=""margin:0 auto;"">" & vbCrLf & "    " & vbCrLf & "    "))
        formControl = Me.__BuildControlform1()
        parser.AddParsedSubObject(formControl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        frameControl = Me.__BuildControlPrintPreviewFrame()
        parser.AddParsedSubObject(frameControl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 1444143425
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As Global.System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
