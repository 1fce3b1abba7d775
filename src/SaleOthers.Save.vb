' Backs a sale entry form that records a buyer, commodity, quantities and amounts, then writes a
' voucher and a SaleMaster row through parameterised OleDb commands. Picking a buyer fills the
' address from Ledger, and picking a commodity loads its rate, unit and code and then runs
' stockComm to rebuild a day-by-day stock table and show the closing balance. saveMaster_Click
' checks the inputs in order, calls VoucherSave to get the next voucher number, and only then
' inserts the master row. GunnySale adds or removes a delivered quantity on the stock table named
' after a commodity for the form's date. Most handlers share form-level query, adapter, dataset
' and row-count fields, so each call overwrites what the previous one left there.
Partial Public Class SaleOthers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The table name is built by appending chh to "stock", so chh must name a commodity that has
    ''' its own stock table. With "save", an existing row for the date has qn added to Delivered;
    ''' otherwise a row is inserted with qn in the fourth column (Delivered) and zeros elsewhere.
    ''' With "delete", qn is subtracted only when a row exists, so deleting for a date with no row
    ''' changes nothing. Any other oper value does nothing.
    ''' </summary>
    Public Sub GunnySale(ByVal oper As String, ByVal chh As String, ByVal qn As Double)
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            If oper = "save" Then
                st = "select * from stock" & chh & " where SDate=?"
                adp = New OleDb.OleDbDataAdapter(st, cn)
                adp.SelectCommand.Parameters.AddWithValue("?", cdat.Text)
                ds1 = New DataSet
                r = adp.Fill(ds1, "cha")
                If r = 0 Then
                    st = "insert into stock" & chh & " values(?,0,0,?,0)"
                    cmd = New OleDb.OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", cdat.Text)
                    cmd.Parameters.AddWithValue("?", qn)
                Else
                    st = "update stock" & chh & " set Delivered=Delivered+?  where cdate(SDate)=cdate(?)"
                    cmd = New OleDb.OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", qn)
                    cmd.Parameters.AddWithValue("?", cdat.Text)
                End If
                r = cmd.ExecuteNonQuery
            ElseIf oper = "delete" Then
                st = "select * from stock" & chh & " where SDate=?"
                adp = New OleDb.OleDbDataAdapter(st, cn)
                adp.SelectCommand.Parameters.AddWithValue("?", cdat.Text)
                ds1 = New DataSet
                r = adp.Fill(ds1, "cha")
                If r <> 0 Then
                    st = "update stock" & chh & " set Delivered=Delivered-?  where cdate(SDate)=cdate(?)"
                    cmd = New OleDb.OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", qn)
                    cmd.Parameters.AddWithValue("?", cdat.Text)
                    r = cmd.ExecuteNonQuery
                End If
            End If

        Catch ex As Exception
            ' Every exception lands here, so a missing stock table and any other failure show the
            ' same opening-balance message.
            MsgBox(chh & " has no Opening Balance." & Environment.NewLine & ex.ToString)
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Reloads the buyer list each time the box is clicked, sorted without regard to case, taking
    ''' column 1 of each Ledger row as the display name.
    ''' </summary>
    Private Sub cBuy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBuy.Click
        st = "select * from Ledger order by ucase(Lname)"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")
        cBuy.Items.Clear()
        For i As Integer = 0 To r - 1
            cBuy.Items.Add(ds1.Tables("cha").Rows(i).Item(1).ToString)
        Next
    End Sub

    Private Sub cBuy_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBuy.SelectedIndexChanged
        ' Setting Checked from code does not raise rd33.Click, so the panel and field resets in
        ' rd33_Click do not run here. The Direct Sale that rd11_Click writes keeps Cash.
        If cBuy.Text <> "Direct Sale" Then rd33.Checked = True
        Try
            st = "select * from Ledger where Lname=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", cBuy.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            ' An unknown name clears the address and stops before the row lookup below, which
            ' would otherwise fail on an empty table.
            If r = 0 Then
                MsgBox(" Invalid Buyer Data.")
                cAdd.Text = ""
                Exit Sub
            End If
            ' Column 6 of the matching Ledger row supplies the address.
            cAdd.Text = ds1.Tables("cha").Rows(0).Item(6).ToString
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Amount is rate times quantity, e.g. rate 12.5 and quantity 4 give "50.00"; a non-numeric
    ''' field lands in the Catch and leaves amt unchanged.
    ''' </summary>
    Private Sub rat_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rat.Leave
        Try
            Dim am As Double = CDbl(rat.Text) * CDbl(qt.Text)
            amt.Text = Format(am, "0.00")
        Catch ex As Exception
            MsgBox("Wrond Data Input.")
        End Try
    End Sub

    Private Sub rat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rat.TextChanged

    End Sub

    ''' <summary>
    ''' Sets the cheque mode: the account becomes Cheque-in-Hand and the bank panel is shown, with
    ''' the buyer fixed to Direct Sale.
    ''' </summary>
    Private Sub rd22_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        lna.Text = "Cheque-in-Hand"
        lnagrp.Text = "Cash & Bank Balances"
        PanelBnk.Visible = True
        cBuy.Text = "Direct Sale"
    End Sub

    Private Sub rd22_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub rd33_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rd33.CheckedChanged

    End Sub
    ''' <summary>
    ''' Clears the account and buyer and hides both bank panels; it runs only on a real click, as
    ''' the comment in cBuy_SelectedIndexChanged notes.
    ''' </summary>
    Private Sub rd33_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rd33.Click
        lna.Text = ""
        lna.Enabled = False
        cBuy.Text = ""
        PanelBankto.Visible = False
        PanelBnk.Visible = False
    End Sub
    ''' <summary>
    ''' Returns the first column of the matching Ledger row read through Val, or 0 when no row
    ''' matches; after an exception the message is shown and the function returns its default of 0,
    ''' so callers treat 0 as "not found".
    ''' </summary>
    Function LedgerId(ByVal ln As String) As Integer
        Try
            st = "select * from Ledger  where Lname=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", ln)
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            If r <> 0 Then
                LedgerId = Val(ds.Tables("cha").Rows(0).Item(0).ToString)
            Else
                LedgerId = 0
            End If
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)

        Finally

        End Try
    End Function
    ''' <summary>
    ''' Next voucher number is one more than the largest vNo, e.g. 41 gives 42. On an empty table
    ''' max returns a null, whose text is empty, so the numbering starts at 1.
    ''' </summary>
    Function VoucherNo() As Long
        Try

            Dim st As String = "select max(vNo) from Voucher"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            If ds.Tables("cha").Rows(0).Item(0).ToString = "" Then
                VoucherNo = 1
            Else
                VoucherNo = ds.Tables("cha").Rows(0).Item(0) + 1
            End If
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)

        Finally

        End Try
    End Function
    ''' <summary>
    ''' Takes the next number, shows it in vno, and inserts it with the form's date into Voucher.
    ''' The Catch rethrows, so the caller sees the failure and skips its own insert; the Finally
    ''' closes cn whether or not the insert worked.
    ''' </summary>
    Sub VoucherSave()
        Try


            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            vno.Text = VoucherNo()
            st = "insert into Voucher values(?,?)"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", CDbl(vno.Text))
            cmd.Parameters.AddWithValue("?", cdat.Text)
            r = cmd.ExecuteNonQuery
        Catch ex As Exception
            Throw
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Only reports a buyer whose ledger lookup returns 0; a found ledger does nothing further
    ''' here.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim lid As Integer
        lid = LedgerId(cBuy.Text)
        If lid = 0 Then
            MsgBox(cBuy.Text & " Invalid Ledger. Create New Ledger.")
        Else

        End If
    End Sub

    ''' <summary>
    ''' Opens a ledger entry form prefilled with the typed buyer name under Sundry Debtors, with its
    ''' update button hidden.
    ''' </summary>
    Private Sub creaSunCr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles creaSunCr.Click
        Dim fu As New LedgerEntry
        fu.rAs.Checked = True
        fu.leg.Text = cBuy.Text
        fu.grp.Text = "Sundry Debtors"
        fu.updat.Visible = False
        fu.Show()
    End Sub

    Private Sub rd11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rd11.CheckedChanged

    End Sub

    ''' <summary>
    ''' Cash mode: the account is fixed to Cash and the buyer to Direct Sale.
    ''' cBuy_SelectedIndexChanged skips forcing rd33 for that name, so this choice stays.
    ''' </summary>
    Private Sub rd11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rd11.Click
        lna.Text = "Cash"
        lna.Enabled = False
        lnagrp.Text = "Cash & Bank Balances"
        PanelBankto.Visible = False
        PanelBnk.Visible = False
        cBuy.Text = "Direct Sale"

    End Sub

    ''' <summary>
    ''' Fills both commodity boxes with the same list, leaving out Milling and Paddy, so they always
    ''' offer the same choices.
    ''' </summary>
    Private Sub comm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles comm.Click
        st = "select Commodity from commo where Commodity not in('Milling','Paddy') order by Commodity"

        adp = New OleDb.OleDbDataAdapter(st, cn)


        ds1 = New DataSet

        r = adp.Fill(ds1, "cha")
        comm.Items.Clear()
        comm1.Items.Clear()
        For i As Integer = 0 To r - 1

            comm.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)
            comm1.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)

        Next
    End Sub

    ''' <summary>
    ''' Loads rate (column 1), unit (column 4) and code (column 5) for the chosen commodity and
    ''' resets the deduction to 0.
    ''' </summary>
    Private Sub comm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comm.SelectedIndexChanged

        Try
            st = "select * from Commo where Commodity=?"

            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", comm.Text)

            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                ratG.Text = ds1.Tables("cha").Rows(0).Item(1).ToString
                less.Text = "0"

                uni.Text = ds1.Tables("cha").Rows(0).Item(4).ToString
                hsn.Text = ds1.Tables("cha").Rows(0).Item(5).ToString

            Else
                MsgBox("Invalid Commodity. Create New Commo..")
            End If
            ds1 = New DataSet

            ' Queries the same row a second time to read column 3 into startDat, which stockComm
            ' uses as the first date of its rebuild.
            st = "select * from Commo where Commodity=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", comm.Text)

            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                startDat = ds1.Tables("cha").Rows(0).Item(3).ToString
            End If
            Try
                ' balQty is reset first so that if stockComm exits early the box shows 0.00 rather
                ' than the previous commodity's balance.
                balQty = 0
                stockComm(comm.Text)
                balQ.Text = Format(balQty, "0.00")
            Catch ex As Exception
                MsgBox(ex.ToString)
                balQ.Text = "0.00"
            End Try

        Catch ex As Exception
            MsgBox("Opening Balance not set.")
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds the table "stock" &amp; chh &amp; "Temp" with one row per calendar day from the
    ''' first stock row to today, carrying each closing into the next opening, and leaves today's
    ''' closing in balQty. Days with no stock row get zero receipts and deliveries, so the balance
    ''' carries forward unchanged.
    ''' </summary>
    Sub stockComm(ByVal chh As String)

        Try
            Dim ds As New DataSet
            Try
                If cn.State = ConnectionState.Closed Then
                    cn.Open()
                End If
                ' A failing delete is taken to mean the Temp table is missing, so it is created
                ' with the eight columns the insert below fills.
                Try
                    st = "delete from stock" & chh & "Temp"
                    cmd = New OleDb.OleDbCommand(st, cn)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    st = "CREATE TABLE stock" & chh & "Temp (SDate text,Opening number,Production number,Total number,Delivered number,Closing number,Remark Text,Period Text)"
                    cmd = New OleDb.OleDbCommand(st, cn)
                    cmd.ExecuteNonQuery()
                End Try

                ' An empty startDat takes every stock row; otherwise only rows on or after that
                ' date, both sorted by date so the walk below meets them in calendar order.
                If startDat = "" Then
                    st = "select * from stock" & chh & " order by cdate(SDate)"
                    adp = New OleDb.OleDbDataAdapter(st, cn)
                Else
                    st = "select * from stock" & chh & " where cdate(SDate)>=cdate(?)  order by cdate(SDate)"
                    adp = New OleDb.OleDbDataAdapter(st, cn)
                    adp.SelectCommand.Parameters.AddWithValue("?", startDat)
                End If

                ds = New DataSet
                r = adp.Fill(ds, "cha")
                If r = 0 Then
                    MsgBox("" & chh & " has not been set with Opening Balance. At first Set Opening Balance.")
                    ' Exit Sub inside the Try still runs the Finally, so cn is closed on this path
                    ' too.
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox("" & chh & "  has not been set with Opening Balance. At first Set Opening Balance.")
                Exit Sub
            End Try

            ' Today's date is built as dd-MM-yyyy text and then converted, so the day count
            ' depends on that text parsing back to a Date.
            Dim datC As String = Format(Date.Now.Day, "00") & "-" & Format(Date.Now.Month, "00") & "-" & Format(Date.Now.Year, "0000")
            Dim datF As Date = ds.Tables("cha").Rows(0).Item(0).ToString
            Dim datT As Date = datC
            ' Counts days inclusively: first row on 01-04 and today 05-04 give 1 + 4 = 5 entries,
            ' s(0) to s(4).
            Dim DayQ As Integer = 1 + DateDiff(DateInterval.Day, datF, datT) ' number of loops
            Dim s(DayQ) As comm
            s(0).sdat = ds.Tables("cha").Rows(0).Item(0).ToString
            s(0).open = ds.Tables("cha").Rows(0).Item(1).ToString
            s(0).rece = ds.Tables("cha").Rows(0).Item(2).ToString
            ' First day: opening 100, receipt 20 and delivery 30 give total 120 and closing 90.
            s(0).tota = s(0).open + s(0).rece
            s(0).deli = ds.Tables("cha").Rows(0).Item(3).ToString
            s(0).clos = s(0).tota - s(0).deli

            Dim c As String
            Dim datD, rc, dl As String
            ' p points at the next stock row not yet used; row 0 has already gone into s(0).
            p = 1  'initial value as first row is top row
            Dim tot As Integer = r 'total rows of data table
            For ii As Integer = 1 To DayQ - 1

                ' The day text is the first ten characters of the date's string form, and it must
                ' equal the stored SDate text exactly for that day's row to match.
                c = datF.AddDays(ii).ToString.Substring(0, 10) ' date increased by 1 day
                If p < tot Then
                    datD = ds.Tables("cha").Rows(p).Item(0).ToString
                    rc = ds.Tables("cha").Rows(p).Item(2).ToString ' receive
                    dl = ds.Tables("cha").Rows(p).Item(3).ToString ' delivery
                Else
                    datD = c
                    rc = 0
                    dl = 0
                End If

                s(ii).sdat = c
                s(ii).open = s(ii - 1).clos
                ' A match uses that row's figures and advances p; a day with no row gets zeros and
                ' keeps p, so the same row is tried again the next day.
                If c = datD Then
                    s(ii).rece = rc
                    s(ii).tota = s(ii).open + s(ii).rece
                    s(ii).deli = dl
                    s(ii).clos = s(ii).tota - s(ii).deli
                    p = p + 1
                Else
                    s(ii).rece = 0
                    s(ii).tota = s(ii).open + s(ii).rece
                    s(ii).deli = 0
                    s(ii).clos = s(ii).tota - s(ii).deli
                End If
            Next
            ' Each day is inserted in order, so balQty ends holding the last day's closing, the
            ' balance as of today.
            For i As Integer = 0 To DayQ - 1

                st = "insert into stock" & chh & "Temp values(?,?,?,?,?,?,'','')"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", s(i).sdat)
                cmd.Parameters.AddWithValue("?", s(i).open)
                cmd.Parameters.AddWithValue("?", s(i).rece)
                cmd.Parameters.AddWithValue("?", s(i).tota)
                cmd.Parameters.AddWithValue("?", s(i).deli)
                cmd.Parameters.AddWithValue("?", s(i).clos)
                cmd.ExecuteNonQuery()
                balQty = s(i).clos
            Next
        Catch ex As Exception
            MsgBox(" Selection Error" & ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub dg1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentClick

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim fu As New SetOpening
        fu.Show()
    End Sub

    Private Sub ckg_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckg.Leave
        Try
            qt.Text = CDbl(bag.Text) * CDbl(ckg.Text) / 100
        Catch ex As Exception
            MsgBox("Wrond Data Input.")
        End Try

    End Sub

    Private Sub ckg_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckg.TextChanged

    End Sub

    ''' <summary>
    ''' Shows the count of selected grid cells; when not every cell is selected it lists each value
    ''' and their total in a separate form.
    ''' </summary>
    Private Sub dgSum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgSum.Click
        Dim X As Integer = dg1.GetCellCount(DataGridViewElementStates.Selected)

        If X > 0 Then
            MessageBox.Show("No of cells selected=" & X)
            If dg1.AreAllCellsSelected(True) = True Then
                MessageBox.Show(("All cells are selected." & X), "Selected Cells")
            Else
                Dim build As Text.StringBuilder = Nothing
                Try
                    build = New Text.StringBuilder()
                    Dim sum_vals As Double = 0
                    For i As Integer = 0 To X - 1
                        build.Append("Item " & (i + 1) & " : " & dg1.SelectedCells(i).Value.ToString())
                        ' Adding the text to a number converts it, so a blank or non-numeric cell
                        ' throws and shows "Invalid Data." instead of a total.
                        sum_vals += 0 + dg1.SelectedCells(i).Value.ToString()
                        build.Append(Environment.NewLine)
                    Next
                    ' Format returns text that is converted back, rounding the sum to five
                    ' decimals, e.g. cells 1.5 and 2.25 give "Total:(2) = 3.75".
                    sum_vals = Format(sum_vals, "0.00000")
                    build.Append("Total:(" & X & ") = " & sum_vals)
                    Dim frm As New Sum_Display

                    frm.t1.Text = build.ToString()

                    frm.Text = "Selected Cells Values."
                    frm.Show()

                    frm.Show()

                Catch
                    MsgBox("Invalid Data.")

                End Try

            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns 1 when a Ledger row has the name in cBuy, else 0 with the address cleared.
    ''' </summary>
    Function LedgerPresent(ByVal lna As String) As Integer
        st = "select * from Ledger where Lname=?"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        adp.SelectCommand.Parameters.AddWithValue("?", cBuy.Text)

        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")
        If r = 0 Then
            cAdd.Text = ""
            LedgerPresent = 0
        Else
            LedgerPresent = 1
        End If
    End Function
    ''' <summary>
    ''' The checks run in order: payment mode, buyer name, ledger exists, bill number. Any failure
    ''' exits before VoucherSave, so no voucher is written for a rejected entry.
    ''' </summary>
    Private Sub saveMaster_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles saveMaster.Click
        If rd11.Checked = False And rd22.Checked = False And rd33.Checked = False Then
            MsgBox(" Credit/Cash/Cheque Not Selected.")
            Exit Sub
        End If
        If cBuy.Text = "" Or cBuy.Text.Contains("<") Then
            MsgBox(" Empty Buyer Name.")
            Exit Sub
        End If
        Dim v As Integer
        Try
            v = LedgerPresent(cBuy.Text)
            If v = 0 Then
                MsgBox("Buyer is New One. At first Create its Ledger.")
                Exit Sub
            End If
            If cNo.Text.Trim = "" Or cBuy.Text = "" Then
                MsgBox(" Empty Field Data.")
                Exit Sub
            End If
            ' The three amounts are converted before VoucherSave, so bad numeric input throws here
            ' and no voucher is created.
            Dim billNo As Double = CDbl(cNo.Text)
            Dim othAmt As Double = CDbl(OtherAmt1.Text)
            Dim netAmt As Double = CDbl(net.Text)
            ' VoucherSave puts the new number into vno, which the master row reads below, and
            ' closes cn in its Finally, so cn is reopened before the insert.
            VoucherSave()

            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            ' Eleven parameters fill the leading columns by position; the remaining ten columns
            ' get fixed empty-text or zero defaults, so the column order of SaleMaster must match
            ' this list.
            st = "INSERT INTO SaleMaster VALUES(?,?,?,?,?,?,?,?,?,?,?,'',0,0,0,0,0,'',0,'',0)"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", billNo)
            cmd.Parameters.AddWithValue("?", cdat.Text)
            cmd.Parameters.AddWithValue("?", bNam.Text.Trim)
            cmd.Parameters.AddWithValue("?", cAdd.Text.Trim)
            cmd.Parameters.AddWithValue("?", tno.Text.Trim)
            cmd.Parameters.AddWithValue("?", crem.Text)
            cmd.Parameters.AddWithValue("?", CDbl(vno.Text))
            cmd.Parameters.AddWithValue("?", othAmt)
            cmd.Parameters.AddWithValue("?", netAmt)
            cmd.Parameters.AddWithValue("?", aadh.Text)
            cmd.Parameters.AddWithValue("?", lna.Text)
            cmd.ExecuteNonQuery()
            ' After a successful save the detail group is shown and the save button hidden, so the
            ' same master cannot be saved twice from this form.
            pur_gb1.Visible = True
            saveMaster.Visible = False

        Catch ex As Exception
            MsgBox(ex.ToString)

        Finally
            cn.Close()
        End Try

    End Sub

End Class
