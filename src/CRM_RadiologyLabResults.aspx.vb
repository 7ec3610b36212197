Imports System.Data
Imports System.Web.UI.HtmlControls
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain
Imports Microsoft.VisualBasic
Partial Class CRM_RadiologyLabResults
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState
    ''' <summary>
    ''' Shared helper used on every request path, both to check the CRM session and to queue client
    ''' script.
    ''' </summary>
    Dim _GenFun As New GenFunction
    ''' <summary>
    ''' The session check runs first. On first load the page fills the patient header and bill list
    ''' and selects the lab tab in the browser. On postbacks it re-applies the tab id the browser
    ''' stored in hdnSelectId, so the selection survives the round trip.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        _GenFun.CheckCRMSession()
        If Not IsPostBack Then
            Fillpatient()
            FillBillDetails()
            _GenFun.RunScript(Me, "setselect('btnLab');SetDataTable(); ", True)
        Else
            ' The id comes from a hidden field posted by the browser, so it is
            ' JavaScript-string-encoded before being embedded in the script.
            _GenFun.RunScript(Me, "setselect('" & System.Web.HttpUtility.JavaScriptStringEncode(hdnSelectId.Value) & "'); SetDataTable();", True)
        End If
    End Sub
    Private Sub Fillpatient()
        Dim ptId As String
        Dim objRegnBLL As New PatientBLL
        Dim PtInfo As CrmPatientInfo
        Dim dtReg As DataTable = New DataTable
        Dim ptCriteria As Criteria = New Criteria
        ptId = ""
        ptId = Session("CRMPtno")
        ' A blank patient number leaves the header labels as they were.
        If ptId.Trim.Length > 0 Then
            ptCriteria.Add("PtNo", "=", ptId.Trim(), "")
            dtReg = objRegnBLL.RetrieveAsDt(ptCriteria, "", "")
            PtInfo = New CrmPatientInfo()
            ' Each row overwrites the same PtInfo, so if several rows match the patient number,
            ' the last row's values are shown.
            For Each rowReg As DataRow In dtReg.Rows
                PtInfo.PtId = rowReg("PtNo")
                PtInfo.PtName = rowReg("Salutation") & " " & rowReg("PtFullName")
                ' Any gender code other than "M" is displayed as Female.
                PtInfo.PtGender = If(rowReg("PtGender") = "M", "Male", "Female")
                PtInfo.PtAge = rowReg("PTAGE")
            Next
            lblPatientId.InnerText = PtInfo.PtId
            lblPatientName.InnerText = PtInfo.PtName
            lblGender.InnerText = PtInfo.PtGender
            lblAge.InnerText = PtInfo.PtAge
        End If
    End Sub
    ''' <summary>
    ''' Loads the bills for the session patient, filtered by the report type the browser keeps in
    ''' hdnRepType. When the call returns Nothing, the repeater keeps whatever it showed before.
    ''' </summary>
    Private Sub FillBillDetails()
        Dim dtReg As DataTable = New DataTable
        Dim _bll As New CrmBLL
        Dim reptype As String = ""
        Dim ptNo As String = ""
        reptype = hdnRepType.Value.Trim()
        ptNo = Convert.ToString(Session("CRMPtno"))
        dtReg = _bll.GetBillDetails(ptNo, reptype)
        If Not IsNothing(dtReg) Then
            rptList.DataSource = dtReg
            rptList.DataBind()
        End If
    End Sub
    ''' <summary>
    ''' BillNo is untyped. A blank value skips loading tests and leaves the view button as it was,
    ''' but the highlight script at the end still runs.
    ''' </summary>
    Private Sub FillTestDetails(BillNo)
        Dim _bll As New CrmBLL
        If BillNo.ToString().Trim().Length > 0 Then
            Dim dtTest As DataTable
            ' "R" selects radiology details; any other value, including an empty one, loads lab
            ' tests.
            If hdnRepType.Value = "R" Then
                dtTest = _bll.FillRadiologyDetails(BillNo, Convert.ToString(Session("CRMPtno")))
            Else
                dtTest = _bll.FillTestDetails(BillNo, Convert.ToString(Session("CRMPtno")))
            End If
            If Not IsNothing(dtTest) Then
                If dtTest.Rows.Count > 0 Then
                    rptTest.DataSource = dtTest
                    rptTest.DataBind()
                Else
                    ' Binding Nothing clears rows left from a previously selected bill that had
                    ' tests.
                    rptTest.DataSource = Nothing
                    rptTest.DataBind()

                End If
            End If
            ' The view button becomes visible once a non-blank bill has been processed.
            btnview.Style.Remove("display")
            btnview.Attributes("style") = btnview.Style.Value ' Mono's Style.Remove leaves the style attribute as it was
        End If
        _GenFun.RunScript(Me, " SetBackGround('" & System.Web.HttpUtility.JavaScriptStringEncode(Convert.ToString(BillNo)) & "');LoadTest();", False)
    End Sub
    ''' <summary>
    ''' Raised from the browser after it has placed the chosen bill number in hdnBillNo and the tab
    ''' id in hdnSelectId.
    ''' </summary>
    Protected Sub btnbind_Click(sender As Object, e As System.EventArgs) Handles btnbind.ServerClick
        Dim BillNo As String = ""
        BillNo = hdnBillNo.Value
        FillTestDetails(BillNo)
        Dim id As String = hdnSelectId.Value
        _GenFun.RunScript(Me, "setselect('" & System.Web.HttpUtility.JavaScriptStringEncode(id) & "')", True)
    End Sub

    ''' <summary>
    ''' Collects the hidden key values of every checked test row into a table and passes it to the
    ''' preview page through Session("PrintData").
    ''' </summary>
    Protected Sub btnpreview_Click(sender As Object, e As System.EventArgs) Handles btnpreview.ServerClick
        Dim dtReturn As New DataTable
        Dim row As DataRow
        dtReturn.Columns.Add("BmcSlno")
        dtReturn.Columns.Add("BmcCnt")
        dtReturn.Columns.Add("BmNo")
        dtReturn.Columns.Add("PdCode")
        dtReturn.Columns.Add("PdSubCode")
        dtReturn.Columns.Add("REPTYPE")
        dtReturn.Columns.Add("PGCODE")

        ' Every rptTest item is expected to contain chkPrint and the hidden inputs, because the
        ' FindControl results are cast and used without checks.
        For indexDtl As Integer = 0 To rptTest.Items.Count - 1
            Dim chk As HtmlInputCheckBox
            chk = CType(rptTest.Items(indexDtl).FindControl("chkPrint"), HtmlInputCheckBox)
            If chk.Checked Then
                row = dtReturn.NewRow
                row("BmcSlno") = CType(rptTest.Items(indexDtl).FindControl("hidPbmcslno"), HtmlInputHidden).Value
                row("BmNo") = CType(rptTest.Items(indexDtl).FindControl("hidPbmno"), HtmlInputHidden).Value
                row("BmcCnt") = CType(rptTest.Items(indexDtl).FindControl("hidPbmccnt"), HtmlInputHidden).Value
                row("PdCode") = CType(rptTest.Items(indexDtl).FindControl("hidPpdcode"), HtmlInputHidden).Value
                row("PdSubCode") = CType(rptTest.Items(indexDtl).FindControl("hidPpdsubcode"), HtmlInputHidden).Value
                row("REPTYPE") = CType(rptTest.Items(indexDtl).FindControl("hidreptype"), HtmlInputHidden).Value
                row("PGCODE") = CType(rptTest.Items(indexDtl).FindControl("hidPpgcode"), HtmlInputHidden).Value
                dtReturn.Rows.Add(row)
            End If
        Next

        Dim urlPreview As String = ""
        ' Same report-type rule as FillTestDetails: "R" opens the radiology preview, and anything
        ' else opens the lab preview.
        If hdnRepType.Value = "R" Then
            urlPreview = "../Radiology/RadiologyResultPrintPreview.aspx?Page=ResultPreview&PrintStat=N"
        Else
            urlPreview = "../LabResult/ResultPrintPreview.aspx?Page=ResultPreview&PrintStat=N"
        End If
        ' Stored even when no row is checked, so an empty selection replaces earlier print data.
        ' For example, two checked rows give a two-row table and open the preview, while zero rows
        ' open nothing.
        Session("PrintData") = dtReturn
        If dtReturn.Rows.Count > 0 Then
            Dim id As String = hdnSelectId.Value
            _GenFun.RunScript(Me, "PrintPreview('" & urlPreview & "'); setselect('" & System.Web.HttpUtility.JavaScriptStringEncode(id) & "'); LoadTest();", True)
        End If

    End Sub

    ''' <summary>
    ''' Rebinds the bill list after the browser changes hdnRepType, then restores the selected tab.
    ''' </summary>
    Protected Sub btnReportType_Click(sender As Object, e As System.EventArgs) Handles btnReportType.ServerClick
        FillBillDetails()
        Dim id As String = hdnSelectId.Value
        _GenFun.RunScript(Me, "setselect('" & System.Web.HttpUtility.JavaScriptStringEncode(id) & "')", True)
    End Sub
End Class
