''' <summary>The rules that the results page rests on, through the Core classes against PostgreSQL.</summary>
Public Class CrmDataTests

    <Fact>
    Public Sub APatientIsFoundByNumber()
        ' The prefix keeps these rows apart from other tests' rows in the same run.
        Dim ptNo As String = TestDb.NewNo("DP")
        ' Born forty years and one day ago, so age() counts 40 whole years.
        TestDb.AddPatient(ptNo, "M", Date.Today.AddYears(-40).AddDays(-1))
        ' This number starts with the first one, so only an exact "=" match leaves a single row.
        TestDb.AddPatient(ptNo & "X", "F", Date.Today.AddYears(-20))
        Dim criteria As New Criteria
        criteria.Add("PtNo", "=", ptNo, "")

        Dim found As DataTable = New PatientBLL().RetrieveAsDt(criteria, "", "")

        Assert.Equal(1, found.Rows.Count)
        ' AddPatient stores the full name as "Test " followed by the number.
        Assert.Equal("Test " & ptNo, found.Rows(0)("PtFullName"))
        Assert.Equal("M", found.Rows(0)("PtGender"))
        Assert.Equal(40, CInt(found.Rows(0)("PTAGE")))
    End Sub

    <Fact>
    Public Sub TheBillListKeepsThePatientsBillsOfTheReportType()
        Dim ptNo As String = TestDb.NewNo("DB")
        TestDb.AddPatient(ptNo, "F", #1/1/1990#)
        TestDb.AddPatient(ptNo & "X", "F", #1/1/1990#)
        TestDb.AddProcedure("DBL", "L")
        TestDb.AddProcedure("DBR", "R")
        ' Bill -1 has two lab items, -2 one radiology item, and -3 radiology at serial 1 and lab
        ' at serial 2. Bill -4 is lab but belongs to the other patient.
        TestDb.AddBill(ptNo & "-1", ptNo, #3/1/2024#, {"DBL", "Y", "N"}, {"DBL", "N", "N"})
        TestDb.AddBill(ptNo & "-2", ptNo, #3/5/2024#, {"DBR", "Y", "N"})
        TestDb.AddBill(ptNo & "-3", ptNo, #3/9/2024#, {"DBR", "N", "N"}, {"DBL", "N", "N"})
        TestDb.AddBill(ptNo & "-4", ptNo & "X", #3/9/2024#, {"DBL", "N", "N"})

        Dim lab As DataTable = New CrmBLL().GetBillDetails(ptNo, "L")
        Dim radiology As DataTable = New CrmBLL().GetBillDetails(ptNo, "R")

        ' Newest first: -3 (9 March) comes before -1 (1 March). Bill -2 has no lab item and -4 has
        ' another patient.
        Assert.Equal({ptNo & "-3", ptNo & "-1"}, lab.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("BM_NO"))))
        Assert.Equal(#3/9/2024#, lab.Rows(0)("BMD_DATE"))
        ' Bill -3's only lab item is at serial 2, so MIN gives 2.
        Assert.Equal(2, CInt(lab.Rows(0)("BMC_SLNO")))
        Assert.Equal({ptNo & "-3", ptNo & "-2"}, radiology.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("BM_NO"))))
        ' The other patient's only bill is lab.
        Assert.Equal(0, New CrmBLL().GetBillDetails(ptNo & "X", "R").Rows.Count)
    End Sub

    <Fact>
    Public Sub ABillsLabItemsAgainstItsRadiologyItems()
        Dim ptNo As String = TestDb.NewNo("DI")
        TestDb.AddPatient(ptNo, "F", #1/1/1990#)
        TestDb.AddProcedure("DIL", "L")
        TestDb.AddProcedure("DIR", "R")
        TestDb.AddBill(ptNo & "-1", ptNo, #3/1/2024#, {"DIL", "Y", "Y"}, {"DIR", "Y", "N"})
        ' A third item, a lab item at serial 3 with count 2, and no test_status row.
        TestDb.Run("INSERT INTO bill_child VALUES (@p0, 3, 2, 'DIL')", ptNo & "-1")

        Dim lab As DataTable = New CrmBLL().FillTestDetails(ptNo & "-1", ptNo)
        Dim radiology As DataTable = New CrmBLL().FillRadiologyDetails(ptNo & "-1", ptNo)

        Assert.Equal({1, 3}, lab.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("BMC_SLNO"))))
        ' Serial 3 has no status row, so both flags come back 'N'.
        Assert.Equal({"Y", "N"}, lab.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("TSC_CHECKED"))))
        Assert.Equal({"Y", "N"}, lab.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("TSC_PRINTED"))))
        ' With no status row, the sub code falls back to the item's own code.
        Assert.Equal("DIL", lab.Rows(1)("TSC_PDCODESUB"))
        Assert.Equal(2, CInt(lab.Rows(1)("BMC_CNT")))
        Dim item As DataRow = radiology.Rows.Cast(Of DataRow).Single()
        ' "Test DIR" and "GRP" come from AddProcedure.
        Assert.Equal({"Test DIR", "Y", "N", "DIR", "GRP", "R", ptNo & "-1"},
                     {item("PDC_DESC"), item("TSC_CHECKED"), item("TSC_PRINTED"), item("PD_CODE"), item("PG_CODE"), item("PDC_REPTYPE"), item("BM_NO")})
    End Sub

End Class
