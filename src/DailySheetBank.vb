' Exports the dg1 grid to an Excel workbook through COM interop and opens it, looks up a ledger's
' id by name over OleDb, and closes the form. The export writes headers, then cell text, saves to
' report.xls in the current directory, and releases its COM objects in a Finally block.
Imports System.Data.OleDb

Partial Public Class DailySheetBank
    Inherits System.Windows.Forms.Form

    Public WithEvents PanBran As System.Windows.Forms.Panel

    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            ' A collection is forced after every release, even when the release throws.
            GC.Collect()
        End Try
    End Sub

    Private Sub exp_excel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim xlApp As Microsoft.Office.Interop.Excel.Application
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Dim misValue As Object = System.Reflection.Missing.Value
        Dim i As Integer
        Dim j As Integer

        Dim reportPath As String = System.IO.Path.GetFullPath("report.xls")
        xlApp = New Microsoft.Office.Interop.Excel.ApplicationClass
        Try
            xlWorkBook = xlApp.Workbooks.Add(misValue)
            xlWorkSheet = xlWorkBook.Sheets("sheet1")

            For i = 0 To dg1.ColumnCount - 1
                xlWorkSheet.Cells(1, i + 1) = dg1.Columns(i).HeaderText
            Next

            ' Stops at RowCount - 2, so the grid's last row is left out; with RowCount 5, grid
            ' rows 0–3 go to sheet rows 2–5.
            For i = 0 To dg1.RowCount - 2
                For j = 0 To dg1.ColumnCount - 1
                    xlWorkSheet.Cells(i + 2, j + 1) = Convert.ToString(dg1(j, i).Value)
                Next
            Next

            xlWorkSheet.SaveAs(reportPath)
        Finally
            ' Runs even if writing fails: the workbook closes unsaved and Excel quits before the
            ' references are released.
            If xlWorkBook IsNot Nothing Then xlWorkBook.Close(False)
            xlApp.Quit()

            Me.releaseObject(xlApp)
            Me.releaseObject(xlWorkBook)
            Me.releaseObject(xlWorkSheet)
        End Try

        ' Reached only when the export finished without throwing.
        MsgBox("You can find the file " & reportPath)
        System.Diagnostics.Process.Start("excel.Exe", """" & reportPath & """")
    End Sub


    Public Function LedgerId(ByVal ln As String) As Integer
        Try
            st = "select * from Ledger  where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            ' A Nothing name is bound as an empty string.
            adp.SelectCommand.Parameters.AddWithValue("?", If(ln, String.Empty))
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            ' r holds the rows filled; a match returns the first column through Val, and an error
            ' yields Integer's default 0.
            If r Then
                Return Val(ds.Tables("cha").Rows(0).Item(0).ToString())
            Else
                Return 0
            End If
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function


    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Close()
    End Sub
End Class
