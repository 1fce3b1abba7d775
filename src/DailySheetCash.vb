' Records cash payments and lists the payments made on a chosen day. Loading fills the ledger,
' commodity and challan lists and proposes the next challan number. Saving first writes a Voucher
' row, which sets vno, and then writes one Cash ledger row and one party ledger row that carry
' that voucher number. Each ledger's rows sit in a table named "L" plus the ledger's id, which
' LedgerId finds by name. All methods reuse the same st, adp, cmd and r and the connection cn, so
' each one overwrites what the last one left.
Imports System.IO
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices
Partial Public Class DailySheetCash
    Inherits System.Windows.Forms.Form

    Public WithEvents PanBran As System.Windows.Forms.Panel

    ''' <summary>
    ''' Releases a COM object from Excel interop. GC.Collect runs in every case, whether or not the
    ''' release throws.
    ''' </summary>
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
    ''' Copies dg1 into a new workbook and saves it as report.xls in the current directory. The
    ''' message and the Excel launch run only if no exception reaches the Finally, because an
    ''' exception passes on after cleanup.
    ''' </summary>
    Private Sub exp_excel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ix, jx As Integer
        Dim ms As Object = System.Reflection.Missing.Value

        Dim reportPath As String = Path.GetFullPath("report.xls")
        Dim exApl As New Excel.Application
        Dim exBk As Excel.Workbook = Nothing
        Dim exSt As Excel.Worksheet = Nothing
        Try
            exBk = exApl.Workbooks.Add(ms)
            exSt = exBk.Sheets("sheet1")

            For ix = 0 To dg1.ColumnCount - 1
                exSt.Cells(1, ix + 1) = dg1.Columns(ix).HeaderText
            Next

            ' The loop stops at RowCount - 2, so the grid's last row is never exported.
            For ix = 0 To dg1.RowCount - 2
                For jx = 0 To dg1.ColumnCount - 1
                    ' Sheet row 1 holds the headers, so grid row ix lands on sheet row ix + 2 and
                    ' column jx on jx + 1, since Excel cells are 1-based. An empty cell is
                    ' written as an empty string.
                    exSt.Cells(ix + 2, jx + 1) = Convert.ToString(dg1.Item(jx, ix).Value)
                Next
            Next

            exSt.SaveAs(reportPath)
        Finally
            ' The workbook is closed without saving because SaveAs has already written the file.
            ' Excel is then quit so no hidden instance stays running.
            If exBk IsNot Nothing Then exBk.Close(False)
            exApl.Quit()

            releaseObject(exApl)
            releaseObject(exBk)
            releaseObject(exSt)
        End Try
        MsgBox("You can find the file " & reportPath)
        ' The path is wrapped in quotes so a folder name with spaces reaches Excel as one
        ' argument.
        Process.Start("excel.Exe", """" & reportPath & """")
    End Sub

    ''' <summary>
    ''' Returns column 0 of the first Ledger row whose Lname matches, passed through Val. A missing
    ''' name gives 0. An error shows a message and also gives 0, because the function then ends
    ''' without a Return. A Nothing name is sent as an empty string.
    ''' </summary>
    Public Function LedgerId(ByVal ln As String) As Integer
        Try
            st = "select * from Ledger  where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Lname", If(ln, ""))
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            If Not r = 0 Then
                Return Val(ds.Tables("cha").Rows(0).Item(0).ToString)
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


    Private Sub DailySheetCash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As New DataSet

        ' The ledger query is not inside the Try, so a failure here escapes the Load handler.
        st = "select * from Ledger order by LName"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        r = adp.Fill(ds, "cha")
        lna1.Items.Clear()
        lna2.Items.Clear()
        ' Both ledger lists are filled from column 1 of Ledger in LName order.
        For i = 0 To r - 1
            lna1.Items.Add(ds.Tables("cha").Rows(i).Item(1).ToString)
            lna2.Items.Add(ds.Tables("cha").Rows(i).Item(1).ToString)
        Next
        Dim ds1 As DataSet
        ds1 = New DataSet

        Try
            st = "select Commodity from commo where Commodity not in('Milling','Paddy') order by Commodity"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            comm.Items.Clear()
            For i = 0 To r - 1
                comm.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)
            Next

            st = "select  Challan from SaleMaster order by Challan"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            cNo.Items.Clear()
            For i = 0 To r - 1
                cNo.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)
            Next
            ' Proposes the next challan number as the highest one plus 1, so a maximum of 17 gives
            ' 18. On an empty SaleMaster, max returns null, which ToString turns into "", so the
            ' number starts at 1.
            st = "select max(Challan) from SaleMaster"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If ds1.Tables("cha").Rows(0).Item(0).ToString = "" Then
                cNo.Text = 1
            Else
                Dim id As Integer
                id = ds1.Tables("cha").Rows(0).Item(0) + 1
                cNo.Text = id
            End If
            '___________________________________ddisplay grid
            ds1 = New DataSet
            ' dg1 is bound to a DataSet with no tables, so the grid starts empty.
            dg1.DataSource = ds1
        Catch ex As Exception
            MsgBox("  Database Read Error " + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Removes the voucher's row from the party ledger named in lna1 and from the Cash ledger, then
    ''' the Voucher row. Each ledger delete has its own Try, so a failure there does not stop the
    ''' Voucher delete.
    ''' </summary>
    Private Sub delete1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete1.Click
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            Dim lid As Integer
            lid = LedgerId(lna1.Text)
            Try
                ' CLng on vno.Text throws for non-numeric text before anything runs. Here that is
                ' swallowed, but the Voucher delete below throws the same way into the outer
                ' Catch, so no row is removed at all.
                st = "delete from L" & lid & " where vNo=" & CLng(vno.Text)
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            lid = LedgerId("Cash")
            Try
                st = "delete from L" & lid & " where vNo=" & CLng(vno.Text)
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            st = "delete from Voucher where VNo=" & CLng(vno.Text)
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            MsgBox("Successfully Deleted.")
            ' Refreshes dg3 so the deleted payment no longer shows.
            show1_Click(sender, e)
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Copies the clicked dg1 row into the entry fields by column position 0 to 12, so the grid's
    ''' column order must match this mapping.
    ''' </summary>
    Private Sub dg1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellClick
        Try

            ' Rejects header clicks (RowIndex -1) and the grid's last row.
            If e.RowIndex < 0 Or e.RowIndex = dg1.RowCount - 1 Then
                MsgBox("Selection is wrong. Double click on cell")
                Return
            End If

            ' A cell whose Value is Nothing makes ToString throw, which ends in the "Check
            ' Selection" message with the fields only partly filled.
            cNo.Text = dg1.Rows(e.RowIndex).Cells(0).Value.ToString
            comm.Text = dg1.Rows(e.RowIndex).Cells(1).Value.ToString
            bag.Text = dg1.Rows(e.RowIndex).Cells(2).Value.ToString
            ckg.Text = dg1.Rows(e.RowIndex).Cells(3).Value.ToString
            qt.Text = dg1.Rows(e.RowIndex).Cells(4).Value.ToString
            rat.Text = dg1.Rows(e.RowIndex).Cells(5).Value.ToString

            amt.Text = dg1.Rows(e.RowIndex).Cells(6).Value.ToString
            CGSTrat.Text = dg1.Rows(e.RowIndex).Cells(7).Value.ToString
            lessRat.Text = dg1.Rows(e.RowIndex).Cells(8).Value.ToString

            CGSTamt.Text = dg1.Rows(e.RowIndex).Cells(9).Value.ToString
            less.Text = dg1.Rows(e.RowIndex).Cells(10).Value.ToString
            net.Text = dg1.Rows(e.RowIndex).Cells(11).Value.ToString
            TyNa.Text = dg1.Rows(e.RowIndex).Cells(12).Value.ToString

        Catch ex As Exception

            MsgBox("Check Selection." & ex.ToString)
        Finally

        End Try

    End Sub

    Private Sub dg1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentClick

    End Sub
    ''' <summary>
    ''' Takes the next voucher number, shows it in vno and inserts the Voucher row with the date
    ''' text. save1 reads vno afterwards for both ledger rows, so this must run first.
    ''' </summary>
    Sub VoucherSave()
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            vno.Text = VoucherNo()

            ' With VoucherNo returning 42, the statement becomes "insert into Voucher
            ' values(42,?)" and the date is the only parameter.
            st = "insert into Voucher values(" & vno.Text & ",?)"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", dDat.Text)
            r = cmd.ExecuteNonQuery()

        Catch ex As Exception
            ' The error is rethrown so save1_Click stops before any ledger row is written.
            Throw
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Returns the highest vNo plus 1, so 41 gives 42, and returns 1 when Voucher is empty. An
    ''' error shows a message and returns 0.
    ''' </summary>
    Public Function VoucherNo() As Long
        Try
            Dim ds As DataSet
            Dim st As String = "select max(vNo) from Voucher"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds = New DataSet
            r = adp.Fill(ds, "cha")
            If ds.Tables("cha").Rows(0).Item(0).ToString = "" Then
                Return 1
            Else
                Dim x As Long
                x = ds.Tables("cha").Rows(0).Item(0) + 1
                Return x
            End If

        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Lookup happens before the connection is opened because LedgerId works through the data
    ''' adapter. The Finally still closes cn on every path, including the early Returns.
    ''' </summary>
    Private Sub save1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save1.Click
        Try
            Dim lid As Integer
            lid = LedgerId(lna1.Text)
            If lid = 0 Then
                MsgBox(lna1.Text & " Invalid Ledger.")
                Return
            End If
            ' Only an empty amount is stopped here. Text that is not a number fails in CDbl below,
            ' before the voucher row is written.
            If dAmt1.Text = "" Then
                MsgBox("Empty  Amount.")
                Return
            End If
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            ' The amount is converted before VoucherSave, so bad text stops the save with no
            ' voucher row written.
            Dim amount1 As Double = CDbl(dAmt1.Text)
            VoucherSave()

            ' The cash side of a payment is a 'Dr' row naming the party, with 0 in column 5 and
            ' the amount in column 6. The party side below mirrors it as 'Cr', names Cash, and
            ' puts the amount in column 5.
            lid = LedgerId("Cash")
            '_______________________________________________________Cash Ledger
            st = "insert into L" & lid & " values(" & CLng(vno.Text) & ",?,'Dr',?,'Payment',0,?,?)"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", dDat.Text)
            cmd.Parameters.AddWithValue("?", lna1.Text)
            cmd.Parameters.AddWithValue("?", amount1)
            cmd.Parameters.AddWithValue("?", rema1.Text)
            cmd.ExecuteNonQuery()

            ' The party id is fetched again because lid was overwritten with the Cash ledger's id.
            lid = LedgerId(lna1.Text)
            '_______________________________________________________Party Ledger
            st = "insert into L" & lid & " values(" & CLng(vno.Text) & ",?,'Cr','Cash','Payment',?,0,?)"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", dDat.Text)
            cmd.Parameters.AddWithValue("?", amount1)
            cmd.Parameters.AddWithValue("?", rema1.Text)
            cmd.ExecuteNonQuery()
            ' Reloads dg3 to include the new payment, then clears the amount so the same entry is
            ' not saved twice by accident.
            show1_Click(sender, e)
            dAmt1.Text = ""

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Shows the chosen date's payment rows from the Cash ledger in dg3, ordered by date and then
    ''' by voucher number.
    ''' </summary>
    Private Sub show1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles show1.Click
        Dim ds1 As DataSet
        Dim lidB As Integer
        lidB = LedgerId("Cash")
        ' Lists only payment rows of the Cash ledger for the picked date. cdate on both
        ' sides makes the match a date comparison, not a text comparison.
        st = "select * from L" & lidB & " where vType='Payment' and cdate(vDate)=cdate(?) order by cdate(VDate),VNo"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        adp.SelectCommand.Parameters.AddWithValue("?", dDat.Text)
        ds1 = New DataSet
        ' DataSource is set before the fill and again after it, with DataMember "cha" picking the
        ' filled table to display.
        dg3.DataSource = ds1
        r = adp.Fill(ds1, "cha")
        ' co1 shows how many payment rows the fill returned.
        co1.Text = r
        dg3.DataSource = ds1
        dg3.DataMember = "cha"
    End Sub
End Class
