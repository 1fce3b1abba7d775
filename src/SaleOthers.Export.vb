Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.IO
Imports System.Type
Imports System.Object

Partial Public Class SaleOthers
    Inherits System.Windows.Forms.Form

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Close()
    End Sub
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the grid to a new workbook, with headers in row 1 and each data row one row lower. It
    ''' saves the sheet as report.xls under the current working directory and then opens it in
    ''' Excel.
    ''' </summary>
    Private Sub exp_excel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exp_excel.Click
        Dim oMissing As Object = Reflection.Missing.Value
        Dim oExcel As New Excel.Application
        Dim oBooks As Excel.Workbook = Nothing
        Dim oSheet As Excel.Worksheet = Nothing
        Dim reportPath As String = Path.GetFullPath("report.xls")
        Try
            oBooks = oExcel.Workbooks.Add(oMissing)
            oSheet = oBooks.Sheets("sheet1")
            For i As Integer = 0 To dg1.ColumnCount - 1
                oSheet.Cells(1, i + 1) = dg1.Columns(i).HeaderText
            Next
            ' Stops one short of RowCount, so the last grid row is left out. For example, with a
            ' RowCount of 5, grid rows 0 to 3 are written to sheet rows 2 to 5.
            For i As Integer = 0 To dg1.RowCount - 2
                For j As Integer = 0 To dg1.ColumnCount - 1
                    ' Sheet cells are 1-based and row 1 holds the headers, hence the +2 row and +1
                    ' column offsets.
                    oSheet.Cells(i + 2, j + 1) = dg1(j, i).Value.ToString
                Next
            Next
            oSheet.SaveAs(reportPath)
        Finally
            ' Closes without saving changes, because the file was already written by SaveAs. Excel
            ' is quit even when the export fails.
            If oBooks IsNot Nothing Then oBooks.Close(False)
            oExcel.Quit()
            releaseObject(oExcel)
            releaseObject(oBooks)
            releaseObject(oSheet)
        End Try
        ' If the export throws, the Finally block still runs, but this message and the launch are
        ' skipped.
        MsgBox("You can find the file " & reportPath)
        Process.Start("excel.Exe", """" & reportPath & """")
    End Sub

    ''' <summary>
    ''' Puts the entry fields back to their defaults: text fields are emptied, numeric fields are
    ''' set to 0, and the bag count is set to 1.
    ''' </summary>
    Sub init()
        balQ.Text = ""

        dchno.Text = ""
        toAcno.Text = ""
        toBan.Text = ""
        uni.Text = ""
        toBal.Text = 0
        bal.Text = 0

        aadh.Text = ""

        OtherAmt1.Text = 0
        OtherLess2.Text = ""
        OtherAmt2.Text = 0
        OtherLess3.Text = ""

        OtherAmt3.Text = 0

        ' Binding an empty DataSet leaves the grid with no rows to show.
        Dim ds As New DataSet
        dg1.DataSource = ds


        crem.Text = ""
        cAdd.Text = ""
        tno.Text = ""
        bag.Text = "1"
        qt.Text = "0"
        totB.Text = "0"
        totQ.Text = "0"
        vno.Text = "0"
        hsn.Text = ""
        comm.Text = ""
        oil.Text = "0"
        ffa.Text = "0"
        oilP.Text = "0"
        oilR.Text = "0"
        ffaR.Text = "0"
        fAmt.Text = "0"
        net.Text = "0"
        net1.Text = "0"
        ttax.Text = "0"
    End Sub

    ''' <summary>
    ''' Starts a new sale by resetting the form and refilling the buyer, commodity and challan lists
    ''' from the database. It then proposes the next challan number.
    ''' </summary>
    Private Sub new_inv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles new_inv.Click
        init()
        saveMaster.Visible = True
        pur_gb1.Visible = False
        Dim ds As New DataSet
        Try
            ' Each query reuses the class-level query string, adapter and connection, and the row
            ' count goes into r to bound the fill loop.
            st = "select distinct Buyer from SaleMaster order by 1"
            adp = New OleDbDataAdapter(st, cn)
            ds = New DataSet
            r = adp.Fill(ds, "cha")
            bNam.Items.Clear()
            For i = 0 To r - 1
                bNam.Items.Add(ds.Tables("cha").Rows(i).Item(0).ToString)
            Next i
            ' Milling and Paddy are left out, and the same list fills both commodity boxes.
            st = "select Commodity from commo where Commodity not in" & "('Milling','Paddy') order by Commodity"
            adp = New OleDbDataAdapter(st, cn)
            ds = New DataSet
            r = adp.Fill(ds, "cha")
            comm.Items.Clear()
            comm1.Items.Clear()
            For i = 0 To r - 1
                comm.Items.Add(ds.Tables("cha").Rows(i).Item(0).ToString)
                comm1.Items.Add(ds.Tables("cha").Rows(i).Item(0).ToString)
            Next i
            st = "select  Challan from SaleMaster order by Challan"
            adp = New OleDbDataAdapter(st, cn)
            ds = New DataSet
            r = adp.Fill(ds, "cha")
            cNo.Items.Clear()
            For i = 0 To r - 1
                cNo.Items.Add(ds.Tables("cha").Rows(i).Item(0).ToString)
            Next i
            st = "select max(Challan) from SaleMaster"
            adp = New OleDbDataAdapter(st, cn)
            ds = New DataSet
            r = adp.Fill(ds, "cha")
            Dim j As Integer
            ' With no rows in SaleMaster, max returns an empty value, so numbering starts at 1.
            ' Otherwise it continues from the maximum, so a maximum of 41 gives 42.
            If ds.Tables("cha").Rows(0).Item(0).ToString = "" Then
                cNo.Text = 1
            Else
                j = ds.Tables("cha").Rows(0).Item(0) + 1
                cNo.Text = j
            End If
            ds = New DataSet
            dg1.DataSource = ds
        Catch ex As Exception
            ' Any failure along the way is only reported, so lists filled before the error keep
            ' their new items.
            MsgBox("  Database Read Error " & ex.ToString)

        End Try
    End Sub

End Class
