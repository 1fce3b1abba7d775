' Shows a printable Crystal report whose layout is chosen by the value of Type and whose rows come
' from the SQL text in stPrint. On load, the form runs that query through an OleDb adapter on the
' connection cn, fills a DataSet table named "INV", hands that table to the chosen report class
' and puts the report in the viewer CRV1. Type and stPrint must both be set before the form loads,
' because Load reads them only once. When the form closes, the report document in the viewer is
' detached, closed and disposed.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource

Public Class RepotPRINT
    ''' <summary>
    ''' Each report branch repeats the same query, fill and bind steps and differs only in which
    ''' report class it creates. So a new report kind needs one more ElseIf with the same steps and
    ''' its own class.
    ''' </summary>
    Private Sub RepotPRINT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            CRV1.Refresh()
            ' Type is matched against fixed strings. A value that matches no branch leaves CRV1
            ' without a report source and shows no error.
            If Type = "PL" Then
                st = stPrint
                adp = New OleDbDataAdapter(st, cn)
                pds = New DataSet
                ' Fill returns the number of rows loaded, which is kept in r. If the query returns
                ' no rows, the "INV" table still exists and the report renders with no data rows.
                r = adp.Fill(pds, "INV")


                Dim rptdocu As New PL
                ' The report is given the table before it is assigned to the viewer, so the viewer
                ' renders it with the query's rows.
                rptdocu.SetDataSource(pds.Tables("INV"))
                CRV1.ReportSource = rptdocu

            ElseIf Type = "BS" Then
                st = stPrint
                adp = New OleDbDataAdapter(st, cn)
                pds = New DataSet
                r = adp.Fill(pds, "INV")


                Dim rptdocu As New BS
                rptdocu.SetDataSource(pds.Tables("INV"))
                CRV1.ReportSource = rptdocu
            ElseIf Type = "week" Then
                st = stPrint
                adp = New OleDbDataAdapter(st, cn)
                pds = New DataSet
                r = adp.Fill(pds, "INV")


                Dim rptdocu As New StockALL
                rptdocu.SetDataSource(pds.Tables("INV"))
                CRV1.ReportSource = rptdocu
            ElseIf Type = "bill" Then
                st = stPrint
                adp = New OleDbDataAdapter(st, cn)
                pds = New DataSet
                r = adp.Fill(pds, "INV")


                Dim rptdocu As New SaleBillPrint
                rptdocu.SetDataSource(pds.Tables("INV"))
                CRV1.ReportSource = rptdocu
            ElseIf Type = "billDup" Then
                st = stPrint
                adp = New OleDbDataAdapter(st, cn)
                pds = New DataSet
                r = adp.Fill(pds, "INV")


                Dim rptdocu As New SaleBillPrintDup
                rptdocu.SetDataSource(pds.Tables("INV"))
                CRV1.ReportSource = rptdocu
            ElseIf Type = "BillGst" Then
                st = stPrint
                adp = New OleDbDataAdapter(st, cn)
                pds = New DataSet
                r = adp.Fill(pds, "INV")


                Dim rptdocu As New SaleGstPrint
                rptdocu.SetDataSource(pds.Tables("INV"))
                CRV1.ReportSource = rptdocu
            ElseIf Type = "BillSumm" Then
                st = stPrint
                adp = New OleDbDataAdapter(st, cn)
                pds = New DataSet
                r = adp.Fill(pds, "INV")


                Dim rptdocu As New SaleBillSumPrint
                rptdocu.SetDataSource(pds.Tables("INV"))
                CRV1.ReportSource = rptdocu
            ElseIf Type = "BillDetail" Then
                st = stPrint
                adp = New OleDbDataAdapter(st, cn)
                pds = New DataSet
                r = adp.Fill(pds, "INV")


                Dim rptdocu As New SaleBillRegPrint
                rptdocu.SetDataSource(pds.Tables("INV"))
                CRV1.ReportSource = rptdocu

            ElseIf Type = "stockcommPaddy" Then
                st = stPrint
                adp = New OleDbDataAdapter(st, cn)
                pds = New DataSet
                r = adp.Fill(pds, "INV")


                Dim rptdocu As New StockComm
                rptdocu.SetDataSource(pds.Tables("INV"))
                CRV1.ReportSource = rptdocu
            ElseIf Type = "gatepass" Then
                st = stPrint
                adp = New OleDbDataAdapter(st, cn)
                pds = New DataSet
                r = adp.Fill(pds, "INV")


                Dim rptdocu As New Gatepass
                rptdocu.SetDataSource(pds.Tables("INV"))
                CRV1.ReportSource = rptdocu
            ElseIf Type = "challan" Then

            ElseIf Type = "PaddyPurchase" Then

            ElseIf Type = "CMRPaddyPurchase" Then

            ElseIf Type = "Ledger" Then
                st = stPrint
                adp = New OleDbDataAdapter(st, cn)
                pds = New DataSet
                r = adp.Fill(pds, "INV")


                Dim rptdocu As New LedgerPrint
                rptdocu.SetDataSource(pds.Tables("INV"))
                CRV1.ReportSource = rptdocu
            ElseIf Type = "daybook" Then
                st = stPrint
                adp = New OleDbDataAdapter(st, cn)
                pds = New DataSet
                r = adp.Fill(pds, "INV")


                Dim rptdocu As New DayBookPrint
                rptdocu.SetDataSource(pds.Tables("INV"))
                CRV1.ReportSource = rptdocu
            ElseIf Type = "Salary" Then
                st = stPrint
                adp = New OleDbDataAdapter(st, cn)
                pds = New DataSet
                r = adp.Fill(pds, "INV")

                ' Only this branch also shows the same "INV" rows in the grid dg1, next to the
                ' report.
                dg1.DataSource = pds
                dg1.DataMember = "INV"

                Dim rptdocu As New SalaryPrint
                rptdocu.SetDataSource(pds.Tables("INV"))
                CRV1.ReportSource = rptdocu
            ElseIf Type = "capital" Then
                st = stPrint
                adp = New OleDbDataAdapter(st, cn)
                pds = New DataSet
                r = adp.Fill(pds, "INV")
            End If
        Catch ex As Exception
            ' Any failure in the query, fill or report setup ends up here. The user sees the full
            ' exception text, and the viewer keeps whatever source it had before the failure.
            MsgBox(" Database error:" & ex.ToString)
        Finally
        End Try

    End Sub

    Private Sub RepotPRINT_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' TryCast yields Nothing when no report was assigned, for example when Type matched no
        ' branch or loading failed. In that case the cleanup below is skipped.
        Dim doc As ReportDocument = TryCast(CRV1.ReportSource, ReportDocument)
        ' The viewer is detached from the document before the document is closed, so it no longer
        ' points at a closed report.
        CRV1.ReportSource = Nothing
        If doc IsNot Nothing Then
            ' Close releases the report engine's hold on the loaded report, and Dispose then frees
            ' the document object itself.
            doc.Close()
            doc.Dispose()
        End If
    End Sub

End Class
