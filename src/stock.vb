' A Windows form that builds daily stock ledgers per commodity from an OleDb database and reports
' on them. On load it fills the commodity list from Commo and the month pickers with an
' April-to-March year. stockComm rebuilds a stock<name>Temp table with one row per day, carrying
' each closing balance into the next day's opening; creat runs it for every commodity in Commo.
' periodic then totals a date range of one temp table into the grid, and perrepo copies that range
' into stockPrint for RepotPRINT. weekly calls stockCopy to put one summary row per commodity into
' CommoStockTemp before opening the same report form. The routines share module-level query text,
' adapter, command and connection objects, and each one reassigns them.
Imports System.Data.OleDb
Imports System.Text
Public Class stock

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
    ''' The two Try blocks are independent, so a failure loading commodities still lets the month
    ''' lists fill.
    ''' </summary>
    Private Sub stock_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Column 0 of each Commo row becomes a choice in cnam; the later handlers reject any
            ' typed name that is not in this list.
            st = "select * from Commo  order by Commodity"
            adp = New Data.OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet()
            ' Fill returns the number of rows added, which bounds the loop; with zero rows cnam
            ' stays empty.
            r = adp.Fill(ds1, "cha")
            cnam.Items.Clear()
            For i As Integer = 0 To r - 1
                cnam.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        Try
            initItem() ''List of Items
            ' Index 1 is April, so index order follows a year that runs from April to March.
            mon(1) = "Apr."
            mon(2) = "May."
            mon(3) = "Jun."
            mon(4) = "Jul."
            mon(5) = "Aug."
            mon(6) = "Sep."
            mon(7) = "Oct."
            mon(8) = "Nov."
            mon(9) = "Dec."
            mon(10) = "Jan."
            mon(11) = "Feb."
            mon(12) = "Mar."
            cMon.Items.Clear()
            cMon2.Items.Clear()
            cMon1.Items.Clear()
            Dim yy As Integer = 0
            Dim mm As Integer = 0

            yy = Format(Now.Date.Year, "0000")
            mm = Format(Now.Date.Month, "00")
            ' January to March belong to the year that started the previous April. For example, in
            ' February of year Y, yy becomes Y-1, so the list runs Apr.Y-1 to Dec.Y-1 and then
            ' Jan.Y to Mar.Y.
            If (mm < 4) Then
                yy = yy - 1
            End If

            For i As Integer = 1 To 12
                ' At i = 10 (Jan.) the year moves forward, so January to March carry the next
                ' calendar year.
                If (i = 10) Then
                    yy = yy + 1
                End If
                ' All three combos get the same list; cMon1 and cMon2 pick the start and end of a
                ' range, and their handlers write the combined label into cMon.
                cMon.Items.Add(mon(i) & yy)
                cMon2.Items.Add(mon(i) & yy)

                cMon1.Items.Add(mon(i) & yy)

            Next
        Catch ex As Exception
            MsgBox("" & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies dg1's headers and cell text into a new Excel workbook through COM interop, saves it
    ''' as report.xls and then opens that file in Excel.
    ''' </summary>
    Private Sub exp_excel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles exp_excel.Click
        Dim xlapp As New Microsoft.Office.Interop.Excel.Application ' creating object of excel application
        Dim missing As Object = System.Reflection.Missing.Value ' creating value which represents no value
        Dim work_book As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim sheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        ' The relative name is resolved against the process's current directory, so the file lands
        ' wherever that directory points.
        Dim reportPath As String = System.IO.Path.GetFullPath("report.xls")
        Try
            work_book = xlapp.Workbooks.Add(missing) ' creating work book
            sheet = work_book.Sheets("sheet1") ' creating sheet 

            ' Row 1 holds the headers, and Excel cells are 1-based, hence c + 1.
            For c = 0 To dg1.ColumnCount - 1 ' taking column value of datagridview
                sheet.Cells(1, c + 1) = dg1.Columns(c).HeaderText
            Next

            ' The loop stops one row short of RowCount, which leaves out the grid's last row (the
            ' blank new-row line when the grid allows adding rows); grid row c goes to sheet row c
            ' + 2, below the header.
            For c = 0 To dg1.RowCount - 2
                For a = 0 To dg1.ColumnCount - 1
                    ' A cell whose Value is Nothing throws here; the Finally still closes Excel,
                    ' and the exception then leaves this handler.
                    sheet.Cells(c + 2, a + 1) = dg1.Item(a, c).Value.ToString
                Next
            Next
            sheet.SaveAs(reportPath)
        Finally
            ' Runs on success and on failure: the workbook is closed without saving, Excel quits,
            ' and each COM reference is released, so no hidden Excel process stays behind.
            If work_book IsNot Nothing Then work_book.Close(False)
            ' releasing memory
            xlapp.Quit()
            releaseObject(xlapp)
            releaseObject(work_book)
            releaseObject(sheet)
        End Try
        ' Reached only when the export succeeded, because an exception in the Try leaves the
        ' method once the Finally has run.
        MsgBox("You can find the file " & reportPath)
        Process.Start("excel.Exe", """" & reportPath & """") ' for calling excel application
    End Sub

    ''' <summary>
    ''' Lists each selected cell's value, adds them up and shows the text in a Sum_Display window.
    ''' </summary>
    Private Sub dgSum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgSum.Click
        Dim totalSelected As Int32
        totalSelected = dg1.GetCellCount(DataGridViewElementStates.Selected)

        If totalSelected > 0 Then
            ' When every cell is selected, only the count is reported and nothing is summed.
            If dg1.AreAllCellsSelected(True) = True Then
                MessageBox.Show("All cells are selected." & totalSelected, "Selected Cells")
            Else
                Try
                    Dim sb As New StringBuilder()
                    Dim totalSum As Double = 0.0
                    Dim ob As Sum_Display
                    For i As Integer = 0 To totalSelected - 1
                        sb.Append("Item " & (i + 1).ToString() & " : " &
                        dg1.SelectedCells.Item(i).Value.ToString())
                        ' Adding 0 to the cell text makes VB convert it to a number. Cells "2.5"
                        ' and "4" give 6.5. A non-numeric or empty cell throws and lands in the
                        ' Catch, which shows "Invalid Data.".
                        totalSum += 0 + dg1.SelectedCells.Item(i).Value.ToString()
                        sb.Append(Environment.NewLine)
                    Next
                    ' Format returns a string such as "6.50000", which converts back to Double, so
                    ' the total is rounded to five decimals.
                    totalSum = Format(totalSum, "0.00000")
                    sb.Append("Total:(" & totalSelected & ") = " & totalSum)
                    ob = New Sum_Display()
                    ob.t1.Text = sb.ToString()
                    ob.Text = "Selected Cells Values."
                    ob.Show()
                    ob.Show()

                Catch
                    MsgBox("Invalid Data.")
                End Try
            End If
        End If
    End Sub


    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Checks the commodity and stamps its temp table with the month label and period text. It then
    ''' loads the rows between dp1 and dp2 into the grid and shows production, delivery, closing and
    ''' row count.
    ''' </summary>
    Private Sub periodic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles periodic.Click
        If cnam.Text = "" Then
            MsgBox("Commodity Name Empty.")
            Exit Sub
        End If
        ' The name is pasted into a table name, so only names already in cnam's list go on.
        If Not cnam.Items.Contains(cnam.Text) Then
            MsgBox("Invalid Commodity Name.")
            Exit Sub
        End If
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' There is no WHERE clause, so Remark and period are written on every row of the temp
            ' table, not just the chosen range.
            st = "update stock" & cnam.Text & "Temp set Remark=?, period=?"

            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Remark", cMon.Text)
            ' The period text combines cWee with both picker texts, e.g. "Week 1 ( From a To b )".
            cmd.Parameters.AddWithValue("@period", cWee.Text & " ( From " & dp1.Text & " To " & dp2.Text & " )")
            cmd.ExecuteNonQuery()
            ' The connection can be closed here because the adapter's Fill opens a closed
            ' connection and closes it again afterwards.
            cn.Close()


            ' SDate is stored as text, so cdate converts both sides for the range test and the
            ' sort.
            st = "select * from stock" & cnam.Text & "Temp where cdate(SDate) between cdate('" + dp1.Text + "') and cdate('" + dp2.Text + "') order by cdate(SDate)"
            adp = New Data.OleDb.OleDbDataAdapter(st, cn)
            Dim ds As New DataSet
            Dim i As Integer = 0
            i = adp.Fill(ds, "cha")
            Dim cl, op, tp As Double
            op = 0
            cl = 0
            tp = 0
            Dim c As Double
            If i <> 0 Then
                ' Opening comes from column 1 of the first row in range; columns follow the order
                ' stockComm inserts: SDate, Opening, Production, Total, Delivered, Closing.
                op = ds.Tables("cha").Rows(0).Item(1).ToString
            End If
            For h As Integer = 0 To i - 1
                ' Production (column 2) goes through an implicit conversion that throws on
                ' non-numeric text, while Val on Delivered (column 4) turns such text into 0.
                cl = cl + ds.Tables("cha").Rows(h).Item(2).ToString
                tp = tp + Val(ds.Tables("cha").Rows(h).Item(4).ToString)
            Next
            ' Closing is the first day's opening plus production minus deliveries. With opening
            ' 100, production 30 + 20 and deliveries 10 + 15, the result is 125.
            c = (op + cl) - tp
            tpro.Text = cl
            tdeli.Text = tp
            tclo.Text = c
            co.Text = i
            dg1.DataSource = ds
            dg1.DataMember = "cha"
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
        ' Runs after success and after a caught error, so printing is enabled once a display has
        ' been tried; the early validation exits leave the button as it was.
        perrepo.Enabled = True
    End Sub

    Private Sub perrepo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles perrepo.Click

        ' Every commodity, paddy or not, prints through the one stock report RepotPRINT knows.
        Type = "stockcommPaddy"
        If cnam.Text = "" Then
            MsgBox("Empty Commodity.")
            Exit Sub
        End If
        If Not cnam.Items.Contains(cnam.Text) Then
            MsgBox("Invalid Commodity Name.")
            Exit Sub
        End If
        Try
            ' The same range query as periodic, used here only to check that rows exist.
            st = "select * from stock" & cnam.Text & "Temp where cdate(SDate) between cdate('" + dp1.Text + "') and cdate('" + dp2.Text + "') order by cdate(SDate)"
            adp = New Data.OleDb.OleDbDataAdapter(st, cn)
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            ' With no rows the method exits before the line that disables printing, so perrepo
            ' stays enabled.
            If r = 0 Then
                MsgBox("At First Display Report. Then Print.")
                Exit Sub
            End If
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' stockPrint is emptied first so it holds only this commodity's range.
            st = "delete from stockPrint"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

            ' Columns are named in stockPrint's order; Commodity is not in the source table and is
            ' filled by the next update.
            st = "insert into stockPrint select SDate,Opening,Production,Total,Delivered,Closing,Remark,Period from stock" & cnam.Text & "Temp where cdate(SDate) between cdate('" + dp1.Text + "') and cdate('" + dp2.Text + "') order by cdate(SDate)"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            ' Writes the selected name into the Commodity column of every stockPrint row.
            st = "update  stockPrint set Commodity=?"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Commodity", cnam.Text)
            cmd.ExecuteNonQuery()
            cn.Close()
            st = "select * from stockPrint"
            ' The query text and the Type value set above are in place before RepotPRINT is
            ' opened.
            stPrint = st
            Dim f As New RepotPRINT()
            f.Show()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        ' Printing is disabled until periodic runs again, even when an error was caught.
        perrepo.Enabled = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Binding to a new, empty DataSet clears the grid; ds1 is also reused by other handlers.
        ds1 = New DataSet
        dg1.DataSource = ds1
    End Sub

    Private Sub dp1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dp1.ValueChanged

    End Sub


    ''' <summary>
    ''' Rebuilds the daily temp table for every commodity listed in Commo.
    ''' </summary>
    Private Sub creat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles creat.Click
        If cnam.Text = "Milling" Then
            MsgBox("Use Milling Menu for Milling Stock.")
            Exit Sub
        End If


        ds1 = New DataSet
        st = "select * from Commo"
        adp = New Data.OleDb.OleDbDataAdapter(st, cn)
        r = adp.Fill(ds1, "cha")
        If r <> 0 Then
            ' The opening-balance date comes from column 3 of the first Commo row only, and
            ' stockComm applies it to every commodity.
            startDat = ds1.Tables("cha").Rows(0).Item(3).ToString
        End If
        ' In VB, a String compared with Nothing is treated as equal to "", so an empty date also
        ' takes the Else branch. If Commo has no rows, startDat keeps whatever value it held
        ' before.
        If (startDat <> Nothing) Then

            MsgBox("Current Opening Balance Date =" & startDat)
        Else
            MsgBox("First Set Opening Balance Date from 'Set Date for Opening Balance' Option.")
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Dim ds As New DataSet
        Dim i As Integer
        Dim ch As String
        st = "select * from commo"
        adp = New Data.OleDb.OleDbDataAdapter(st, cn)

        Dim b As Integer
        b = adp.Fill(ds, "cha")


        ' A failure for one commodity is swallowed so the loop goes on; stockComm shows its own
        ' messages.
        For i = 0 To b - 1
            Try
                ch = ds.Tables("cha").Rows(i).Item(0).ToString
                stockComm(ch)
            Catch ex As Exception
            End Try
        Next
        Me.Cursor = Cursors.Default
        ' Shown even when some commodities failed or were skipped.
        MsgBox(" Account Successfully Created.")
    End Sub
    ''' <summary>
    ''' Recreates stock&lt;chh&gt;Temp with one row per day, from the first stock&lt;chh&gt; row (on
    ''' or after startDat) through today.
    ''' </summary>
    Public Sub stockComm(ByVal chh As String)


        Try
            Dim s() As comm
            Dim cha As Integer
            Dim sd, sd2 As DateTime
            Dim [cdate] As String
            Dim ds As DataSet
            Dim dd, i As Integer

            Try
                ds = New DataSet
                If cn.State = ConnectionState.Closed Then
                    cn.Open()
                End If
                Try
                    ' The delete succeeds only if the table exists; otherwise the exception path
                    ' creates the table.
                    st = "delete from stock" & chh & "Temp"
                    cmd = New OleDb.OleDbCommand(st, cn)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    st = "CREATE TABLE stock" & chh & "Temp (SDate text,Opening number,Production number,Total number,Delivered number,Closing number,Remark Text,Period Text)"
                    cmd = New OleDb.OleDbCommand(st, cn)
                    cmd.ExecuteNonQuery()

                End Try

                ' With no start date set, every source row is read; otherwise only rows from
                ' startDat on.
                If startDat = "" Then
                    st = "select * from stock" & chh & " order by cdate(SDate)"
                Else
                    st = "select * from stock" & chh & " where cdate(SDate)>=cdate('" & startDat & "')  order by cdate(SDate)"

                End If

                adp = New Data.OleDb.OleDbDataAdapter(st, cn)
                ds = New DataSet()
                r = adp.Fill(ds, "cha")
                ' With no source rows the method exits early, and the outer Finally still closes
                ' the connection.
                If r = 0 Then
                    MsgBox("" & chh & " has not been set with Opening Balance. At first Set Opening Balance.")
                    Exit Sub
                End If

            Catch ex As Exception
                MsgBox("" & chh & "  has not been set with Opening Balance. At first Set Opening Balance.")
                Exit Sub
            End Try



            ' Today's date is built as dd-MM-yyyy text and parsed back into a DateTime below by
            ' implicit conversion using the current culture.
            [cdate] = Format(Now.Day, "00") & "-" & Format(Now.Month, "00") & "-" & Format(Now.Year, "0000")

            sd = ds.Tables("cha").Rows(0).Item(0).ToString
            sd2 = [cdate]
            ' dd counts days inclusively: a first row four days before today gives a DateDiff of 4
            ' and a dd of 5.
            dd = DateDiff(DateInterval.Day, sd, sd2) + 1

            ' The array has indices 0..dd, but only 0..dd-1 are filled and inserted.
            ReDim s(0 To dd)
            ' Day 0 comes from the first source row: column 1 is opening, column 2 received and
            ' column 3 delivered.
            s(0).sdat = ds.Tables("cha").Rows(0).Item(0).ToString
            s(0).open = ds.Tables("cha").Rows(0).Item(1).ToString
            s(0).rece = ds.Tables("cha").Rows(0).Item(2).ToString
            s(0).tota = s(0).open + s(0).rece
            s(0).deli = ds.Tables("cha").Rows(0).Item(3).ToString
            s(0).clos = s(0).tota - s(0).deli

            ' p is the next unused source row and cha is the source row count.
            p = 1
            cha = r
            Dim cd As String
            Dim dd1, dd2, dd3 As String
            For i = 1 To dd - 1

                ' cd is the first ten characters of the date's ToString, and a source row applies
                ' only when its SDate text equals cd exactly.
                cd = sd.AddDays(i).ToString.Substring(0, 10)
                ' Once the source rows are used up, dd3 is set to cd so the match below adds zero
                ' received and zero delivered.
                If p < cha Then

                    dd3 = ds.Tables("cha").Rows(p).Item(0).ToString
                    dd2 = ds.Tables("cha").Rows(p).Item(2).ToString
                    dd1 = ds.Tables("cha").Rows(p).Item(3).ToString
                Else
                    dd3 = cd
                    dd2 = 0
                    dd1 = 0
                End If

                s(i).sdat = cd
                ' Each day's opening is the previous day's closing. If day 0 closes at 100 and day
                ' 1 receives 20 and delivers 5, day 1 closes at 115, and a day 2 with no source
                ' row stays at 115.
                s(i).open = s(i - 1).clos

                ' Matching only moves p forward. With two source rows on one date, only the first
                ' is applied and p stays on the second, so no later row matches again.
                If cd = dd3 Then
                    s(i).rece = CDbl(dd2)
                    s(i).tota = s(i).open + s(i).rece
                    s(i).deli = CDbl(dd1)
                    s(i).clos = s(i).tota - s(i).deli
                    p = p + 1
                Else
                    s(i).rece = 0
                    s(i).tota = s(i).open + s(i).rece
                    s(i).deli = 0
                    s(i).clos = s(i).tota - s(i).deli
                End If


            Next

            For j As Integer = 0 To dd - 1
                ' Values are joined into the SQL as text using the current culture; Remark and
                ' Period are left empty for periodic to fill.
                st = "insert into stock" & chh & "Temp values('" & s(j).sdat & "'," & s(j).open & "," & s(j).rece & "," & s(j).tota & "," & s(j).deli & "," & s(j).clos & ",'','')"
                cmd = New OleDb.OleDbCommand(st, cn)

                cmd.ExecuteNonQuery()
            Next
        Catch ex As Exception
            MsgBox(" Selection Error" & ex.ToString)
        Finally

            cn.Close()
        End Try

    End Sub

    Private Sub cnam_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cnam.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' For every Commodity row it sums the commodity's temp table over dp1 to dp2 and subtracts the
    ''' received quantities from ReceiveQty. It writes one summary row per commodity into
    ''' CommoStockTemp, which is emptied first.
    ''' </summary>
    Public Sub stockCopy()

        Try

            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            st = "delete from CommoStockTemp"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            st = "select * from commo"

            adp = New Data.OleDb.OleDbDataAdapter(st, cn)

            Dim dss As New DataSet
            Dim ii As Integer = 0

            ii = adp.Fill(dss, "cha")

            For pq As Integer = 0 To ii - 1 ''MasterSheet Items Loop


                Try
                    Dim strng As String
                    Dim dsv1 As DataSet
                    Dim cnt As Integer

                    strng = dss.Tables("cha").Rows(pq).Item(0).ToString
                    Dim hsn As String = ""
                    Try
                        ' HSN is read from column 5 and stays empty if that column does not exist.
                        hsn = dss.Tables("cha").Rows(pq).Item(5).ToString
                    Catch ex As Exception

                    End Try

                    st = "select * from stock" & strng & "Temp where cdate(SDate) between cdate('" + dp1.Text + "') and cdate('" + dp2.Text + "') order by cdate(SDate)"
                    adp = New OleDbDataAdapter(st, cn)
                    dsv1 = New DataSet()
                    cnt = adp.Fill(dsv1, "cha")


                    ' A commodity with no rows in range throws here; its Catch shows the message,
                    ' and the loop moves on to the next commodity.
                    Dim op As Double = dsv1.Tables("cha").Rows(0).Item(1).ToString
                    Dim recc, cl, Opn, deli, oth As Double
                    cl = 0
                    recc = 0
                    deli = 0
                    Opn = 0
                    oth = 0
                    Dim rec_dat As String = ""
                    Dim [rem] As String = ""
                    For j As Integer = 0 To cnt - 1
                        cl = cl + CDbl(dsv1.Tables("cha").Rows(j).Item(2).ToString)
                        deli = deli + Val(dsv1.Tables("cha").Rows(j).Item(4).ToString)
                    Next

                    ' ToRetailCommodity is matched by parameter, while the dates are pasted into
                    ' the text.
                    st = "select * from ReceiveQty where ToRetailCommodity=? and cdate(TDate) between cdate('" + dp1.Text + "') and cdate('" + dp2.Text + "')"
                    adp = New OleDbDataAdapter(st, cn)
                    adp.SelectCommand.Parameters.AddWithValue("@Commodity", strng)
                    ds1 = New DataSet()
                    r = adp.Fill(ds1, "cha")

                    For j As Integer = 0 To r - 1
                        recc = recc + CDbl(ds1.Tables("cha").Rows(j).Item(7).ToString)
                        ' Joins column 0 of each matching row into a list ending with ", ", which
                        ' is cleared when the received total is 0.
                        rec_dat = rec_dat & ds1.Tables("cha").Rows(j).Item(0).ToString & ", "
                    Next
                    If recc = 0 Then
                        rec_dat = ""
                    End If
                    ' Received quantity is moved out of production and added back into the total.
                    ' With opening 100, production 50 and 20 received, cl is 30 and ttot is 150;
                    ' because Opn and oth stay 0, clo is 150 minus deliveries.
                    cl = cl - recc
                    Dim ttot As Double = op + cl + recc
                    Dim clo As Double = ttot - (deli + Opn + oth)


                    ' OleDb binds ? placeholders by position, so the fourteen values must be added
                    ' in CommoStockTemp's column order; their names do not matter.
                    st = "Insert into CommoStockTemp values(?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                    cmd = New OleDb.OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("@p1", strng & " ( HSN - " & hsn & " )")
                    cmd.Parameters.AddWithValue("@p2", dp1.Text)
                    cmd.Parameters.AddWithValue("@p3", op)
                    cmd.Parameters.AddWithValue("@p4", cl)
                    cmd.Parameters.AddWithValue("@p5", ttot)
                    cmd.Parameters.AddWithValue("@p6", deli)
                    cmd.Parameters.AddWithValue("@p7", oth)
                    cmd.Parameters.AddWithValue("@p8", clo)
                    cmd.Parameters.AddWithValue("@p9", dp1.Text)
                    cmd.Parameters.AddWithValue("@p10", dp2.Text)
                    cmd.Parameters.AddWithValue("@p11", recc)
                    cmd.Parameters.AddWithValue("@p12", rec_dat)
                    cmd.Parameters.AddWithValue("@p13", Opn)
                    cmd.Parameters.AddWithValue("@p14", [rem])
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox(ex.ToString)
                Finally


                End Try
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the summary table, stamps every row with the date range and month label, and opens
    ''' the report on it.
    ''' </summary>
    Private Sub weekly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles weekly.Click

        Try
            stockCopy()
            ' stockCopy closes the connection in its Finally, so the Closed branch is the normal
            ' path here.
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            Else
                cn.Close()
                cn.Open()
            End If

            Dim dpp As String = dp1.Text & " To " & dp2.Text
            st = "update CommoStockTemp set SDate=?,FromDate=?"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@SDate", dpp)
            ' FromDate gets cMon's month label, not a date.
            cmd.Parameters.AddWithValue("@FromDate", cMon.Text)
            cmd.ExecuteNonQuery()
            Type = "week"
            st = "select * from CommoStockTemp order by Commodity"
            stPrint = st
            Dim f As New RepotPRINT()
            f.Show()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()


        End Try
    End Sub

    ''' <summary>
    ''' Choosing a start month puts it into cMon as the label.
    ''' </summary>
    Private Sub cMon1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cMon1.SelectedIndexChanged
        cMon.Text = cMon1.Text
    End Sub

    Private Sub cMon2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cMon2.SelectedIndexChanged
        ' When the start and end differ and both are set, the label becomes a range such as
        ' "Apr.Y-To-Jun.Y"; otherwise only the start month is used.
        If cMon1.Text <> cMon2.Text And cMon1.Text <> "" And cMon2.Text <> "" Then
            cMon.Text = cMon1.Text & "-To-" & cMon2.Text
        Else
            cMon.Text = cMon1.Text

        End If

    End Sub
End Class
