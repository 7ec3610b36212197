''' <summary>Over HTTP: the ticked results go to the lab or radiology print preview.</summary>
Public Class PrintPreviewTests

    ''' <summary>Signs in a new patient whose bill holds three checked items of the report type, and picks that bill.</summary>
    Private Shared Function PickBill(ByVal prefix As String, ByVal repType As String) As PageClient
        Dim ptNo As String = TestDb.NewNo(prefix)
        TestDb.AddPatient(ptNo, "F", #1/1/1990#)
        TestDb.AddProcedure("PP" & repType, repType)
        ' The bill number is the patient number, and it holds three checked, unprinted items at
        ' serials 1 to 3.
        TestDb.AddBill(ptNo, ptNo, #5/2/2024#, {"PP" & repType, "Y", "N"}, {"PP" & repType, "Y", "N"}, {"PP" & repType, "Y", "N"})
        Dim page As PageClient = PageClient.SignIn(ptNo)
        Dim tab As String = If(repType = "R", "btnRadiology", "btnLab")
        ' Sets the hidden fields that name the bill, the report type and the tab, then fires
        ' btnbind to list the bill's items.
        page.PostBack("btnbind", New Dictionary(Of String, String) From {{"hdnBillNo", ptNo}, {"hdnRepType", repType}, {"hdnSelectId", tab}})
        Return page
    End Function

    Private Shared Sub AssertPreviewListsTheTickedItems(ByVal repType As String, ByVal url As String)
        Dim page As PageClient = PickBill("PV" & repType, repType)

        ' Ticks the first and third print boxes in page order and unticks the second.
        page.PostBack("btnpreview", New Dictionary(Of String, String), ticked:={1, 3})

        ' The results page answers with a script that opens the preview at this URL.
        Assert.Contains("PrintPreview('" & url & "')", page.Html)
        ' The URL is relative, so it is joined to /CRM/ as the results page would join it, which
        ' reaches the lab or radiology path that sets the preview's title.
        page.Get("/CRM/" & url)
        Dim rows As List(Of String()) = page.Rows("tblPrintData")
        ' Cell 1 is the serial number, so only serials 1 and 3 reach the preview.
        Assert.Equal({"1", "3"}, rows.Select(Function(row) row(1)))
        ' Cell 6 is the report type.
        Assert.All(rows, Sub(row) Assert.Equal(repType, row(6)))
    End Sub

    <Fact>
    Public Sub PreviewListsTheTickedLabItems()
        AssertPreviewListsTheTickedItems("L", "../LabResult/ResultPrintPreview.aspx?Page=ResultPreview&PrintStat=N")
    End Sub

    <Fact>
    Public Sub PreviewListsTheTickedRadiologyItems()
        AssertPreviewListsTheTickedItems("R", "../Radiology/RadiologyResultPrintPreview.aspx?Page=ResultPreview&PrintStat=N")
    End Sub

    <Fact>
    Public Sub PreviewWithNothingTickedOpensNothing()
        Dim page As PageClient = PickBill("PN", "L")

        ' An empty list posts no checkbox fields at all.
        page.PostBack("btnpreview", New Dictionary(Of String, String), ticked:={})

        Assert.DoesNotContain("PrintPreview('", page.Html)
    End Sub

End Class
