''' <summary>The results page over HTTP: the patient's details, the bill lists and a bill's items, against the program
''' as scripts/start.sh serves it, signed in through the stand-in.</summary>
Public Class ResultsPageTests

    ''' <summary>
    ''' Hidden fields that switch the page to the radiology tab.
    ''' </summary>
    Private Shared ReadOnly Types As New Dictionary(Of String, String) From {{"hdnRepType", "R"}, {"hdnSelectId", "btnRadiology"}}

    ''' <summary>A patient with a lab bill (-L: checked and printed, checked, not checked) and a radiology bill (-R).</summary>
    Private Shared Function AddPatientWithBills(ByVal prefix As String) As String
        Dim ptNo As String = TestDb.NewNo(prefix)
        ' Born exactly thirty years ago today, so the page shows age 30.
        TestDb.AddPatient(ptNo, "M", Date.Today.AddYears(-30))
        TestDb.AddProcedure("HTL", "L")
        TestDb.AddProcedure("HTR", "R")
        ' The lab bill's items are: checked and printed, checked only, and not checked. The
        ' radiology bill is a week newer.
        TestDb.AddBill(ptNo & "-L", ptNo, #5/2/2024#, {"HTL", "Y", "Y"}, {"HTL", "Y", "N"}, {"HTL", "N", "N"})
        TestDb.AddBill(ptNo & "-R", ptNo, #5/9/2024#, {"HTR", "Y", "N"}, {"HTR", "Y", "N"})
        Return ptNo
    End Function

    <Fact>
    Public Sub TheSignedInPatientSeesTheirDetailsAndLabBills()
        Dim ptNo As String = AddPatientWithBills("HA")

        ' SignIn follows the redirect, so Html holds the results page.
        Dim page As PageClient = PageClient.SignIn(ptNo)

        Assert.Contains("<label id=""lblPatientId"">" & ptNo & "</label>", page.Html)
        ' AddPatient always stores the salutation "Mr.", which the label puts before the full
        ' name.
        Assert.Contains("<label id=""lblPatientName"">Mr. Test " & ptNo & "</label>", page.Html)
        ' The stored "M" is shown as "Male".
        Assert.Contains("<label id=""lblGender"">Male</label>", page.Html)
        Assert.Contains("<label id=""lblAge"">30</label>", page.Html)
        Dim bills As List(Of String()) = page.Rows("tblBillList")
        ' The default tab lists only the lab bill; its first cell is the row number 1 and its
        ' second the bill number.
        Assert.Equal({"1", ptNo & "-L"}, bills.Single().Take(2))
        ' The date is shown day first: 2 May 2024 becomes 02/05/2024.
        Assert.StartsWith("02/05/2024", bills.Single()(2))
    End Sub

    <Fact>
    Public Sub WithoutASessionThePageSendsToTheSignIn()
        ' Redirects are not followed, so the 302 itself can be checked.
        Dim response = New PageClient(followRedirects:=False).Get(PageClient.ResultsPage)

        Assert.Equal(Net.HttpStatusCode.Found, response.StatusCode)
        ' The "~/" in the redirect target comes back as a site-rooted path.
        Assert.Equal("/CRM/CRMLogin.aspx", response.Headers.Location.OriginalString)
    End Sub

    <Fact>
    Public Sub TheRadiologyTabListsTheRadiologyBills()
        Dim ptNo As String = AddPatientWithBills("HR")
        Dim page As PageClient = PageClient.SignIn(ptNo)

        page.PostBack("btnReportType", Types)

        Assert.Equal(ptNo & "-R", page.Rows("tblBillList").Single()(1))
        ' After the postback, the page's script selects the radiology tab again.
        Assert.Contains("setselect('btnRadiology')", page.Html)
    End Sub

    <Fact>
    Public Sub AReportTypeWithNoBillsEmptiesTheList()
        Dim ptNo As String = TestDb.NewNo("HE")
        TestDb.AddPatient(ptNo, "F", #1/1/1990#)
        TestDb.AddProcedure("HTL", "L")
        TestDb.AddBill(ptNo & "-L", ptNo, #5/2/2024#, {"HTL", "Y", "N"})
        Dim page As PageClient = PageClient.SignIn(ptNo)

        ' This patient has only a lab bill, so the radiology list has no rows.
        page.PostBack("btnReportType", Types)

        Assert.Empty(page.Rows("tblBillList"))
    End Sub

    <Fact>
    Public Sub PickingABillListsItsItemsWithTheirResultStatus()
        Dim ptNo As String = AddPatientWithBills("HP")
        Dim page As PageClient = PageClient.SignIn(ptNo)

        page.PostBack("btnbind", New Dictionary(Of String, String) From {{"hdnBillNo", ptNo & "-L"}, {"hdnSelectId", "btnLab"}})

        Dim items As List(Of String()) = page.Rows("tblTestList")
        ' The third cell shows the checked flag as Yes or No.
        Assert.Equal({"Yes", "Yes", "No"}, items.Select(Function(item) item(2)))
        ' Rows keeps tags that mention "checkbox", so the print box's markup stays in the fourth
        ' cell's text.
        Assert.Contains("type=""checkbox""", items(0)(3))
        ' The checked and printed item's box comes ticked.
        Assert.Contains("checked", items(0)(3))
        Assert.Contains("type=""checkbox""", items(1)(3))
        ' The checked but unprinted item's box comes unticked.
        Assert.DoesNotContain("checked", items(1)(3))
        ' An unchecked item has no print box.
        Assert.DoesNotContain("type=""checkbox""", items(2)(3))
        ' The page's script highlights the picked bill and loads its items.
        Assert.Contains("SetBackGround('" & ptNo & "-L');LoadTest();", page.Html)
        ' The view options appear once a bill is picked, so their style holds no display rule.
        Assert.Matches("<div id=""btnview"" class=""option_box"" style=""(?![^""]*display)", page.Html)

        ' Picks another patient's lab bill. BillItems matches the bill against the signed-in
        ' patient, so no items come back.
        page.PostBack("btnbind", New Dictionary(Of String, String) From {{"hdnBillNo", AddPatientWithBills("HO") & "-L"}, {"hdnSelectId", "btnLab"}})

        Assert.Empty(page.Rows("tblTestList"))
    End Sub

End Class
