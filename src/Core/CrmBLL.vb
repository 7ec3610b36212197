Imports System.Data

Namespace Cylaza.Mediware.CAS.Core

    Public Class CrmBLL

        ''' <summary>The patient's bills that hold items of the report type ("L" lab, "R" radiology), newest first.</summary>
        Public Function GetBillDetails(ByVal ptNo As String, ByVal repType As String) As DataTable
            ' Grouping by bill lists a bill once, however many items of the type it holds, and MIN
            ' takes the lowest serial number among those items. For example, a bill with a
            ' radiology item at serial 1 and a lab item at serial 2 gives 2 for "L". Bills of the
            ' same date are ordered by bill number, and a patient with no such items gets an empty
            ' table.
            Return DataAccess.FillTable("SELECT bm.bm_no AS ""BM_NO"", MIN(bmc.bmc_slno) AS ""BMC_SLNO"", bm.bmd_date AS ""BMD_DATE"" " &
                "FROM bill_master bm JOIN bill_child bmc ON bmc.bm_no = bm.bm_no JOIN procedure_detail pd ON pd.pd_code = bmc.pd_code " &
                "WHERE bm.ptno = @p0 AND pd.pdc_reptype = @p1 GROUP BY bm.bm_no, bm.bmd_date ORDER BY bm.bmd_date DESC, bm.bm_no", {ptNo, repType})
        End Function

        Public Function FillTestDetails(ByVal billNo As String, ByVal ptNo As String) As DataTable
            ' Lab items: BillItems with report type "L".
            Return BillItems(billNo, ptNo, "L")
        End Function

        Public Function FillRadiologyDetails(ByVal billNo As String, ByVal ptNo As String) As DataTable
            ' Radiology items: the same query with report type "R".
            Return BillItems(billNo, ptNo, "R")
        End Function

        ''' <summary>The bill's items of the report type where the bill is the patient's, a row for each result, with
        ''' whether it is checked and printed.</summary>
        Private Function BillItems(ByVal billNo As String, ByVal ptNo As String, ByVal repType As String) As DataTable
            ' The LEFT JOIN keeps items that have no test_status row, and COALESCE then shows them
            ' as 'N' and falls back to the item's own code. An item with several status rows gives
            ' a row for each, ordered by sub code. The ptno condition returns no rows when the
            ' bill belongs to another patient.
            Return DataAccess.FillTable("SELECT pd.pdc_desc AS ""PDC_DESC"", COALESCE(ts.tsc_checked, 'N') AS ""TSC_CHECKED"", " &
                "COALESCE(ts.tsc_printed, 'N') AS ""TSC_PRINTED"", bmc.bmc_slno AS ""BMC_SLNO"", bmc.bm_no AS ""BM_NO"", bmc.bmc_cnt AS ""BMC_CNT"", " &
                "bmc.pd_code AS ""PD_CODE"", COALESCE(ts.tsc_pdcodesub, bmc.pd_code) AS ""TSC_PDCODESUB"", pd.pg_code AS ""PG_CODE"", pd.pdc_reptype AS ""PDC_REPTYPE"" " &
                "FROM bill_child bmc JOIN bill_master bm ON bm.bm_no = bmc.bm_no JOIN procedure_detail pd ON pd.pd_code = bmc.pd_code " &
                "LEFT JOIN test_status ts ON ts.bm_no = bmc.bm_no AND ts.bmc_slno = bmc.bmc_slno " &
                "WHERE bmc.bm_no = @p0 AND bm.ptno = @p1 AND pd.pdc_reptype = @p2 ORDER BY bmc.bmc_slno, ts.tsc_pdcodesub", {billNo, ptNo, repType})
        End Function

    End Class

End Namespace
