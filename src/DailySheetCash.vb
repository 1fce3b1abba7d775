Imports System.IO
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices
Partial Public Class DailySheetCash
    Inherits System.Windows.Forms.Form

    Public WithEvents PanBran As System.Windows.Forms.Panel

    Private Sub releaseObject(ByVal obj As Object)
        Try
            ' Each Excel object is a COM reference; releasing it and forcing a collection lets the
            ' Excel process exit.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub


    Private Sub exp_excel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ix, jx As Integer
        Dim ms As Object = System.Reflection.Missing.Value

        Dim exApl As New Excel.Application
        Dim exBk As Excel.Workbook = exApl.Workbooks.Add(ms)
        Dim exSt As Excel.Worksheet
        exSt = exBk.Sheets("sheet1")

        For ix = 0 To dg1.ColumnCount - 1
            exSt.Cells(1, ix + 1) = dg1.Columns(ix).HeaderText
        Next

        ' Stops one row short of dg1.RowCount, so the grid's last row is never exported; with 4
        ' grid rows, rows 0 to 2 are written.
        For ix = 0 To dg1.RowCount - 2
            For jx = 0 To dg1.ColumnCount - 1
                ' Sheet row 1 holds the headers, so grid row ix lands on sheet row ix + 2 and
                ' column jx on jx + 1, since Excel cells are 1-based. Every exported cell must
                ' hold a value, or ToString fails.
                exSt.Cells(ix + 2, jx + 1) = dg1.Item(jx, ix).Value.ToString
            Next
        Next

        ' Close and Quit run before the COM references are released, so Excel is not left open.
        exSt.SaveAs("report.xls")
        exBk.Close()
        exApl.Quit()

        releaseObject(exApl)
        releaseObject(exBk)
        releaseObject(exSt)
        MsgBox("You can find the file report.xls")
        Process.Start("excel.Exe", "report.xls")
    End Sub

    Public Function LedgerId(ByVal ln As String) As Integer
        Try
            st = "select * from Ledger  where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            ' OleDb binds parameters by their position against each "?", not by name. A Nothing
            ' name is sent as an empty string.
            adp.SelectCommand.Parameters.AddWithValue("@Lname", If(ln, ""))
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            ' Only the first matching row is read, and its first column is taken as the id.
            If Not r = 0 Then
                ' Val reads leading digits only, so "12abc" gives 12 and non-numeric text gives 0.
                Return Val(ds.Tables("cha").Rows(0).Item(0).ToString)
            Else
                Return 0
            End If
        Catch ex As Exception
            ' After the message the function returns 0, the same value as "no match".
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Close()
    End Sub

End Class
