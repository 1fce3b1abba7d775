' Records cash receipts and builds sale memos (challans) on an OLE DB database, sharing the form
' fields cn, cmd, adp, st, ds1 and r across all handlers. A receipt writes a matched pair of rows,
' a credit in the Cash ledger's table and a debit in the party's table; each ledger table is named
' L plus the ledger id. A memo is built in order: Save Memo inserts the SaleMaster header, Save
' Item adds SaleItem, Bag and commodity-ledger rows and moves the day's stock through RiceSale and
' GunnySale, and Final posts the total to the lna3 ledger. The delete handlers undo those writes.
' showItem, init and the Leave handlers keep the entry fields and totals in step.
Imports System.Data.OleDb
Partial Public Class DailySheetCash
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Records one receipt. The party in lna2 must resolve to a nonzero ledger id and an amount
    ''' must be typed before cn is opened. VoucherSave runs first. Then the Cash table gets a 'Cr'
    ''' row naming the party and the party's table gets a 'Dr' row naming Cash, both under voucher
    ''' vno and the dDat date. The parameters are positional '?', so the AddWithValue order must
    ''' match the placeholders from left to right.
    ''' </summary>
    Private Sub save2_Click(sender As Object, e As EventArgs) Handles save2.Click
        Try
            Dim led As Integer
            Dim saa() As String
            led = LedgerId(lna2.Text)
            If led = 0 Then MsgBox(lna2.Text & " Invalid Ledger.") : Exit Sub
            If dAmt2.Text = "" Then MsgBox("Empty  Amount.") : Exit Sub

            If cn.State = ConnectionState.Closed Then cn.Open()

            ' CDbl throws on text that is not a number, such as '12a'. The Catch then shows the
            ' error, and nothing has been written because VoucherSave and the inserts come after
            ' this line.
            Dim amount2 As Double = CDbl(dAmt2.Text)
            VoucherSave()
            ' led is reused. It now holds the Cash ledger's id and is looked up again for the
            ' party before the second insert.
            led = LedgerId("Cash")
            ' In this Cash row the amount fills the sixth column. In the party's row below it
            ' fills the seventh, so the two rows mirror each other.
            st = "insert into L" & led & " values(?,'" & dDat.Text & "','Cr',?,'Receipt',?,0,?)"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.Parameters.AddWithValue("?", lna2.Text)
            cmd.Parameters.AddWithValue("?", amount2)
            cmd.Parameters.AddWithValue("?", rema2.Text)
            cmd.ExecuteNonQuery()

            led = LedgerId(lna2.Text)
            ' The Integer led is turned into text to sit in the String array, and String.Concat
            ' then joins the pieces into the same kind of statement as above.
            saa = {"insert into L", led, " values(?,'", dDat.Text, "','Dr','Cash','Receipt',0,?,?)"}
            st = String.Concat(saa)
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.Parameters.AddWithValue("?", amount2)
            cmd.Parameters.AddWithValue("?", rema2.Text)
            cmd.ExecuteNonQuery()

            ' Reloads dg2 with the day's Cash receipts so the new row appears. Only the amount is
            ' cleared; the party and remark stay for the next entry.
            show2_Click(sender, e)
            dAmt2.Text = ""

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            ' Runs on every path, including the validation exits inside the Try, so cn ends
            ' closed.
            cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the chosen ledger by name and shows column 6 of its Ledger row in comAdd1. When
    ''' nothing matches, a message is shown and comAdd1 keeps its old text.
    ''' </summary>
    Private Sub lna1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lna1.SelectedIndexChanged
        Try
            st = "select * from Ledger where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", lna1.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            ' This reads as (r = 0) = False, so it is true when at least one row came back. If
            ' several ledgers share the name, the first row is used.
            If r = 0 = False Then
                comAdd1.Text = ds1.Tables("cha").Rows(0).Item(6).ToString

            Else
                MsgBox("Wrong Ledger.")
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same lookup as lna1_SelectedIndexChanged, but fills comAdd2 for the receipt panel.
    ''' </summary>
    Private Sub lna2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lna2.SelectedIndexChanged
        Try
            st = "select * from Ledger where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", lna2.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r = 0 = False Then
                comAdd2.Text = ds1.Tables("cha").Rows(0).Item(6).ToString

            Else
                MsgBox("Wrong Ledger.")
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub show3_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub show4_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub
    ''' <summary>
    ''' Copies the clicked dg3 row into the payment fields: cell 0 to voucher, cell 3 to party, cell
    ''' 6 to amount and cell 7 to remark. Header clicks (RowIndex -1) and the grid's final row are
    ''' ignored. An empty cell has a Nothing value, which throws on ToString and is reported.
    ''' </summary>
    Private Sub dg3_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dg3.CellClick
        Try
            If e.RowIndex < 0 Or e.RowIndex = dg3.RowCount - 1 Then Exit Sub
            vno.Text = dg3.Rows(e.RowIndex).Cells(0).Value.ToString()
            lna1.Text = dg3.Rows(e.RowIndex).Cells(3).Value.ToString()
            dAmt1.Text = dg3.Rows(e.RowIndex).Cells(6).Value.ToString()
            rema1.Text = dg3.Rows(e.RowIndex).Cells(7).Value.ToString()
        Catch ex As Exception
            MsgBox("Check Selection." + ex.ToString)
        Finally

        End Try
    End Sub

    Private Sub dg3_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dg3.CellContentClick

    End Sub

    ''' <summary>
    ''' Saves one item line of the memo. All six required fields must be filled and the commodity
    ''' must have a ledger. Any exception inside the Try shows a single message, and the steps
    ''' already done stay written.
    ''' </summary>
    Private Sub bsave_1_Click(sender As Object, e As EventArgs) Handles bsave_1.Click


        Dim dSet As DataSet
        Dim brc As Integer
        Dim trNo As String
        Dim vn As Integer
        Dim led As Integer
        Dim thr, x As System.Exception
        Dim saa() As String

        If bag.Text = "" Or qt.Text = "" Or comm.Text = "" Or cBuy.Text = "" Or cNo.Text = "" Or lna3.Text = "" Then MsgBox(" Empty Data.") : Exit Sub
        ' The commodity's ledger is checked before anything of the item is written.
        led = LedgerId(comm.Text)
        If led = 0 Then MsgBox(comm.Text & " Invalid Ledger. Create New Ledger.") : Exit Sub

        ' The DataAdapter opens a closed connection for Fill and closes it again, so this lookup
        ' works whether or not cn is open.
        st = "select * from SaleMaster where Challan=?"
        adp = New OleDbDataAdapter(st, cn)
        adp.SelectCommand.Parameters.AddWithValue("?", cNo.Text)
        dSet = New DataSet
        brc = adp.Fill(dSet, "cha")
        ' When the challan has no header yet, it is created before the item. saveMaster_Click
        ' closes cn in its Finally, which is why the Try below reopens it.
        If brc = 0 Then saveMaster_Click(sender, e)


        Try
            If cn.State = ConnectionState.Closed Then cn.Open()
            ' The statement has thirteen positional values followed by fixed 0, 0 and ''. The
            ' AddWithValue calls fill them in order from cNo to TyNa, and showItem reads the
            ' columns back by the same positions.
            st = "insert into SaleItem values(?,?,?,?,?,?,?,?,?,?,?,?,?,0,0,'')"

            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", cNo.Text)
            cmd.Parameters.AddWithValue("?", comm.Text)
            cmd.Parameters.AddWithValue("?", bag.Text)
            cmd.Parameters.AddWithValue("?", ckg.Text)
            cmd.Parameters.AddWithValue("?", qt.Text)
            cmd.Parameters.AddWithValue("?", rat.Text)
            cmd.Parameters.AddWithValue("?", amt.Text)
            cmd.Parameters.AddWithValue("?", CGSTrat.Text)
            cmd.Parameters.AddWithValue("?", lessRat.Text)
            cmd.Parameters.AddWithValue("?", CGSTamt.Text)
            cmd.Parameters.AddWithValue("?", less.Text)
            cmd.Parameters.AddWithValue("?", net.Text)
            cmd.Parameters.AddWithValue("?", TyNa.Text)
            cmd.ExecuteNonQuery()
            ' qt and bag are text and are converted to the Double parameters here. RiceSale and
            ' GunnySale catch their own errors and only show a message, so a stock failure does
            ' not stop the Bag and ledger rows below.
            RiceSale("save", comm.Text, qt.Text)
            GunnySale("save", "BAG", bag.Text)

            ' The next TranNo is max plus 1, or 1 when Bag has no rows. In that case MAX returns
            ' NULL, which reads as empty text. For example, a max of 41 gives 42.
            st = "select max(TranNo) from  Bag"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            vn = 0
            If ds1.Tables("cha").Rows(0).Item(0).ToString = "" Then
                vn = 1
            Else
                Dim bb As Integer
                ' Item(0) is an Object, so the + 1 is late-bound and the sum is narrowed to
                ' Integer.
                bb = ds1.Tables("cha").Rows(0).Item(0) + 1
                vn = bb
            End If
            trNo = "Sale"
            ' The Bag row holds the new TranNo, the date, the literal 'Sale', then bag count,
            ' voucher, buyer, remark, commodity, brand and the lna3 ledger, followed by 'lock' and
            ' fixed values. delete_item_Click finds this row again by voucher, commodity and
            ' brand.
            st = "INSERT INTO Bag VALUES(" & vn & ",'" & dDat.Text & "','" & trNo & "',?,?,?,?,?,?,?,'lock',0,0,'')"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", bag.Text)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.Parameters.AddWithValue("?", cBuy.Text)
            cmd.Parameters.AddWithValue("?", crem.Text)
            cmd.Parameters.AddWithValue("?", comm.Text)
            cmd.Parameters.AddWithValue("?", TyNa.Text)
            cmd.Parameters.AddWithValue("?", lna3.Text)
            cmd.ExecuteNonQuery()

            '--------------- L4 ---------------
            If cn.State = ConnectionState.Closed Then cn.Open()
            Try
                ' led still holds the commodity's ledger id from the check at the top. The row is
                ' a 'Dr' under voucher vno, names the lna3 ledger as the other side and puts net
                ' in the seventh column.
                saa = {"insert into L", led, " values(?,'", dDat.Text, "','Dr',?,'Sale',0,?,?)"}
                st = String.Concat(saa)
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vno.Text)
                cmd.Parameters.AddWithValue("?", lna3.Text)
                cmd.Parameters.AddWithValue("?", net.Text)
                cmd.Parameters.AddWithValue("?", crem.Text)
                cmd.ExecuteNonQuery()
            Catch thr
                ' Passes the error to the outer Catch, which shows it and closes cn.
                Throw
            End Try

            '---------------------------
            MsgBox(" Successfully Saved Data.")
            ' Val reads the leading number of cNo ('17' and '17a' both give 17) for the reload.
            ' showItem then refills the entry fields and recomputes the totals over every item.
            st = "select  * from SaleItem where Challan=" & Val(cNo.Text)
            showItem(st)
            ' The brand is cleared so the next item does not reuse it.
            TyNa.Text = ""
        Catch x
            MsgBox("Challan Already Exist. Improper Data." & Environment.NewLine & x.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs the given select, binds the rows to dg1, sets fixed column widths and puts the row
    ''' count in co3. Each row is copied in turn into the entry fields, so the fields end up holding
    ''' the last row's values. totQ sums column 4 (quantity) and totB sums column 11 (net). Writing
    ''' totB fires finalAmt through totB_TextChanged. With zero rows the fields keep their old
    ''' values and both totals become 0.
    ''' </summary>
    Public Sub showItem(ByVal ddd As String)
        Try
            Dim c, qx As Double
            Dim i As Integer
            st = ddd
            adp = New OleDbDataAdapter(st, cn)
            dsDepo = New DataSet
            ' The grid is bound before Fill. DataMember is set below, once the 'cha' table exists.
            dg1.DataSource = dsDepo
            r = adp.Fill(dsDepo, "cha")
            co3.Text = r
            With dg1
                .DataSource = dsDepo
                .DataMember = "cha"
                .Columns(0).Width = 50
                .Columns(1).Width = 200
                .Columns(2).Width = 50
                .Columns(3).Width = 60
                .Columns(4).Width = 70
                .Columns(5).Width = 70
                .Columns(7).Width = 70
                .Columns(8).Width = 70
            End With
            c = 0 : qx = 0
            For i = 0 To r - 1
                comm.Text = dsDepo.Tables("cha").Rows(i).Item(1).ToString
                qt.Text = dsDepo.Tables("cha").Rows(i).Item(4).ToString
                rat.Text = dsDepo.Tables("cha").Rows(i).Item(5).ToString
                amt.Text = dsDepo.Tables("cha").Rows(i).Item(6).ToString
                CGSTrat.Text = dsDepo.Tables("cha").Rows(i).Item(7).ToString
                lessRat.Text = dsDepo.Tables("cha").Rows(i).Item(8).ToString
                CGSTamt.Text = dsDepo.Tables("cha").Rows(i).Item(9).ToString
                less.Text = dsDepo.Tables("cha").Rows(i).Item(10).ToString
                TyNa.Text = dsDepo.Tables("cha").Rows(i).Item(12).ToString
                net.Text = dsDepo.Tables("cha").Rows(i).Item(11).ToString
                ' Adding text to a Double converts it, so quantities '10' and '2.5' give 12.5. A
                ' non-numeric cell throws, the Catch shows it, and the totals are not written.
                qx += dsDepo.Tables("cha").Rows(i).Item(4).ToString
                c += dsDepo.Tables("cha").Rows(i).Item(11).ToString
            Next
            totB.Text = c
            totQ.Text = qx
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Adjusts the stock table of commodity chh for the date in dDat. On 'save' it inserts the
    ''' day's row with qn in the fourth column, or adds qn to Delivered if the row exists. On
    ''' 'delete' it subtracts qn, but only when the day's row exists. Any other oper does nothing.
    ''' It opens cn if needed and leaves it open for the caller to close. Errors, including a
    ''' missing table or a refused name, become a message naming chh and are not rethrown.
    ''' </summary>
    Public Sub RiceSale(ByVal oper As String, ByVal chh As String, ByVal qn As Double)
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()
            Dim tbl As String = StockTable(chh)

            If oper = "save" Then
                ' The existence check compares SDate as text, while the update below matches rows
                ' by comparing cdate values.
                st = "select * from " & tbl & " where SDate='" & dDat.Text & "'"
                adp = New OleDbDataAdapter(st, cn)
                ds1 = New DataSet
                r = adp.Fill(ds1, "cha")
                If r = 0 Then
                    st = "insert into " & tbl & " values('" & dDat.Text & "',0,0," & qn & ",0)"
                Else
                    ' Adds to the existing figure; for example, Delivered 40 with qn 12.5 gives
                    ' 52.5. qn enters the SQL as its text form.
                    st = "update " & tbl & " set Delivered=Delivered+" & qn & "  where cdate(SDate)=cdate('" & dDat.Text & "')"
                End If
                cmd = New OleDbCommand(st, cn)
                r = cmd.ExecuteNonQuery

            ElseIf oper = "delete" Then

                st = "select * from " & tbl & " where SDate='" & dDat.Text & "'"
                adp = New OleDbDataAdapter(st, cn)
                ds1 = New DataSet
                r = adp.Fill(ds1, "cha")
                If r = 0 Then

                Else
                    st = "update " & tbl & " set Delivered=Delivered-" & qn & "  where cdate(SDate)=cdate('" & dDat.Text & "')"
                    cmd = New OleDbCommand(st, cn)
                    r = cmd.ExecuteNonQuery
                End If

            End If
        Catch e As Exception
            MsgBox(chh & " has no Opening Balance." & Environment.NewLine & e.ToString)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Does the same stock adjustment as RiceSale. The callers pass "BAG" with the bag count as qn,
    ''' so this works on the bag stock table.
    ''' </summary>
    Public Sub GunnySale(ByVal oper As String, ByVal chh As String, ByVal qn As Double)
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()
            Dim tbl As String = StockTable(chh)

            If oper = "save" Then
                st = "select * from " & tbl & " where SDate='" & dDat.Text & "'"
                adp = New OleDbDataAdapter(st, cn)
                ds1 = New DataSet
                r = adp.Fill(ds1, "cha")
                If r = 0 Then
                    st = "insert into " & tbl & " values('" & dDat.Text & "',0,0," & qn & ",0)"
                Else
                    st = "update " & tbl & " set Delivered=Delivered+" & qn & "  where cdate(SDate)=cdate('" & dDat.Text & "')"
                End If
                cmd = New OleDbCommand(st, cn)
                r = cmd.ExecuteNonQuery

            ElseIf oper = "delete" Then

                st = "select * from " & tbl & " where SDate='" & dDat.Text & "'"
                adp = New OleDbDataAdapter(st, cn)
                ds1 = New DataSet
                r = adp.Fill(ds1, "cha")
                If r = 0 Then

                Else
                    st = "update " & tbl & " set Delivered=Delivered-" & qn & "  where cdate(SDate)=cdate('" & dDat.Text & "')"
                    cmd = New OleDbCommand(st, cn)
                    r = cmd.ExecuteNonQuery
                End If

            End If
        Catch e As Exception
            MsgBox(chh & " has no Opening Balance." & Environment.NewLine & e.ToString)
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Builds the bracketed table name for a stock item, so "BAG" gives "[stockBAG]". A bracket
    ''' inside the name would close the identifier early, so such names and Nothing raise
    ''' ArgumentException, which RiceSale and GunnySale catch and report.
    ''' </summary>
    Private Shared Function StockTable(ByVal name As String) As String
        If name Is Nothing OrElse name.IndexOfAny(New Char() {"["c, "]"c}) >= 0 Then Throw New ArgumentException("Invalid stock name: " & name)
        Return "[stock" & name & "]"
    End Function

    ''' <summary>
    ''' Inserts the memo header. The buyer must be filled and must not contain '&lt;', and cNo must
    ''' not be blank. VoucherSave runs before the insert.
    ''' </summary>
    Private Sub saveMaster_Click(sender As Object, e As EventArgs) Handles saveMaster.Click
        If cBuy.Text = "" Or cBuy.Text.Contains("<") Then MsgBox(" Empty Buyer Name.") : Exit Sub
        Try
            If cNo.Text.Trim = "" Or cBuy.Text = "" Then MsgBox(" Empty Field Data.") : Exit Sub
            VoucherSave()

            If cn.State = ConnectionState.Closed Then cn.Open()

            ' Column positions are challan 0, date 1, buyer 2, vehicle 4, remark 5, voucher 6 and
            ' ledger 10. cNo_SelectedIndexChanged and cDELETE_Click read the header back by these
            ' positions. The other columns start as zeros or empty text until later steps such as
            ' finalS_Click update them.
            st = "INSERT INTO SaleMaster VALUES(?,'" & dDat.Text & "',?,'',?,?,?,0,0,'',?,'',0,0,0,0,0,'',0,'',0)"

            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", cNo.Text)
            cmd.Parameters.AddWithValue("?", cBuy.Text.Trim)
            cmd.Parameters.AddWithValue("?", tno.Text.Trim)
            cmd.Parameters.AddWithValue("?", crem.Text)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.Parameters.AddWithValue("?", lna3.Text)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Finalises the memo. The lna3 ledger must exist. SaleMaster's NetAmount and Ledger are then
    ''' set from fAmt and lna3 for the challan, and the ledger gets a 'Cr' Sale row for fAmt naming
    ''' the buyer.
    ''' </summary>
    Private Sub finalS_Click(sender As Object, e As EventArgs) Handles finalS.Click
        Try
            Dim obj As Integer = 0
            obj = LedgerId(lna3.Text)

            If obj = 0 Then
                MsgBox(cBuy.Text & " Invalid Ledger. Create New Ledger.")
                Exit Sub
            End If

            If cn.State = ConnectionState.Closed Then cn.Open()
            st = "update SaleMaster set NetAmount=?,Ledger=? where Challan=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", fAmt.Text)
            cmd.Parameters.AddWithValue("?", lna3.Text)
            cmd.Parameters.AddWithValue("?", cNo.Text)
            cmd.ExecuteNonQuery()

            Try

                ' Unlike the other ledger inserts, the date is passed as a parameter here rather
                ' than spliced into the SQL text.
                st = "insert into L" & obj & " values(?,?,'Cr',?,'Sale',?,0,?)"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vno.Text)
                cmd.Parameters.AddWithValue("?", dDat.Text)
                cmd.Parameters.AddWithValue("?", cBuy.Text)
                cmd.Parameters.AddWithValue("?", fAmt.Text)
                cmd.Parameters.AddWithValue("?", crem.Text)
                r = cmd.ExecuteNonQuery()
            Catch ex As Exception
                ' Reached only when the insert throws. It sets Debit to fAmt on every row of that
                ' ledger table with the same voucher, instead of adding a row.
                st = "Update L" & obj & " set Debit=? where vNo=?"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", fAmt.Text)
                cmd.Parameters.AddWithValue("?", vno.Text)
                cmd.ExecuteNonQuery()
            End Try

            MsgBox(" Successfully Ledger Saved.")
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the cNo list with every existing challan and proposes the next number: max plus 1,
    ''' or 1 when SaleMaster is empty. For example, challans 1 to 57 propose 58.
    ''' </summary>
    Private Sub cnew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cnew.Click
        st = "select  Challan from SaleMaster order by Challan"
        adp = New OleDbDataAdapter(st, cn)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")
        cNo.Items.Clear()
        Dim i As Integer
        For i = 0 To r - 1
            Me.cNo.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)
        Next i

        st = "select max(Challan) from SaleMaster"
        adp = New OleDbDataAdapter(st, cn)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")
        If ds1.Tables("cha").Rows(0).Item(0).ToString = "" Then
            cNo.Text = 1
        Else
            Dim c As Integer
            c = ds1.Tables("cha").Rows(0).Item(0) + 1
            cNo.Text = c
        End If

    End Sub

    ''' <summary>
    ''' Opens a SetOpening form modelessly, so this form stays usable.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        Dim ob As New SetOpening()
        ob.Show()

    End Sub

    ''' <summary>
    ''' Reloads the commodity list on every click, leaving out Milling and Paddy.
    ''' </summary>
    Private Sub comm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles comm.Click
        st = "select Commodity from commo where Commodity not in('Milling','Paddy') order by Commodity"
        adp = New OleDbDataAdapter(st, cn)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")
        comm.Items.Clear()
        Dim i As Integer
        For i = 0 To r - 1
            Me.comm.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)
        Next i
    End Sub

    ''' <summary>
    ''' Takes the rate from column 1 of the chosen Commo row and resets less to 0. A name containing
    ''' 'bran' in any case, such as 'Rice Bran', shows PanBran and sets the CGST rate to 5. Any
    ''' other name hides the panel and sets 0.
    ''' </summary>
    Private Sub comm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comm.SelectedIndexChanged
        Try
            st = "select * from Commo where Commodity=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", comm.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")

            If r <> 0 Then
                rat.Text = ds1.Tables("cha").Rows(0).Item(1).ToString
                less.Text = "0"
            Else
                MsgBox("Invalid Commodity. Create New Commo..")
            End If

            If comm.Text.ToLower.Contains("bran") Then
                PanBran.Visible = True
                CGSTrat.Text = 5
            Else
                PanBran.Visible = False
                CGSTrat.Text = 0
            End If
        Catch ex As Exception
            MsgBox("Opening Balance not set.")
        End Try

    End Sub

    ''' <summary>
    ''' Offers every brand already used in Bag. On an error the list stays as Clear left it, or as
    ''' it was if Fill failed first.
    ''' </summary>
    Private Sub TyNa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TyNa.Click
        Try
            st = "select distinct BrandName from Bag order by 1"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")

            TyNa.Items.Clear()
            Dim i As Integer
            For i = 0 To r - 1
                TyNa.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)
            Next i
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TyNa_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TyNa.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' qt = bag × ckg ÷ 100, so 50 and 60 give 30. The text is multiplied through implicit
    ''' conversion. A blank or non-numeric field shows the message and leaves qt unchanged.
    ''' </summary>
    Private Sub ckg_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckg.Leave
        Try
            qt.Text = bag.Text * ckg.Text / 100
        Catch ex As Exception
            MsgBox("Wrond Data Input.")
        End Try

    End Sub

    Private Sub ckg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckg.TextChanged

    End Sub

    ''' <summary>
    ''' amt = rate × quantity, held in a Long, so the product is rounded to a whole number before
    ''' formatting. For example, 12.5 × 3 = 37.5 becomes 38 and shows as '38.00'.
    ''' </summary>
    Private Sub rat_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rat.Leave
        Try
            Dim p As Long
            p = rat.Text * qt.Text

            amt.Text = Format(p, "0.00")
        Catch ex As Exception
            MsgBox("Wrond Data Input.")
        End Try

    End Sub

    Private Sub rat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rat.TextChanged

    End Sub

    ''' <summary>
    ''' less = amt × lessRat ÷ 100, rounded by the Long; 1000 at 2.5 gives 25. Bad input changes
    ''' nothing and shows no message.
    ''' </summary>
    Private Sub lessRat_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lessRat.Leave
        Try
            Dim p As Long
            p = amt.Text * lessRat.Text / 100
            less.Text = p
        Catch ex As Exception

        End Try
    End Sub

    Private Sub lessRat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lessRat.TextChanged

    End Sub

    Private Sub less_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles less.Leave
        netCalcu()

    End Sub

    Private Sub less_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles less.TextChanged

    End Sub


    ''' <summary>
    ''' net = amt + CGSTamt + net1 − less, rounded into a Long and shown with two decimals. The '+
    ''' 0' terms make the text fields add as numbers instead of joining as strings. For example,
    ''' '1000', '50', '0' and '25' give '1025.00'. A non-numeric field leaves net unchanged.
    ''' </summary>
    Sub netCalcu()
        Try
            Dim p As Long
            p = amt.Text + 0 + CGSTamt.Text + 0 + net1.Text - less.Text
            net.Text = Format(p, "0.00")
        Catch ex As Exception

        End Try

    End Sub
    Private Sub amt_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles amt.Leave
        ' Copies amt straight to net. netCalcu recomputes it later, from less_Leave or a click on
        ' net.
        net.Text = amt.Text

    End Sub


    ''' <summary>
    ''' fAmt mirrors totB with two decimals; '+ 0' forces a numeric reading. Bad text leaves fAmt as
    ''' it was. It runs whenever totB changes and when fAmt is clicked.
    ''' </summary>
    Sub finalAmt()
        Try
            Dim s As Double
            s = totB.Text + 0
            fAmt.Text = Format(s, "0.00")
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' CGSTamt = amt × CGSTrat ÷ 100, rounded to a whole number; 1000 at 5 gives 50. It also runs
    ''' when CGSTamt is clicked.
    ''' </summary>
    Private Sub CGSTrat_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGSTrat.Leave, CGSTamt.Click
        Try
            Dim p As Long
            p = amt.Text * CGSTrat.Text / 100
            CGSTamt.Text = p
        Catch ex As Exception
        End Try
    End Sub


    Private Sub CGSTrat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGSTrat.TextChanged

    End Sub

    Private Sub net_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles net.Click
        netCalcu()
    End Sub

    Private Sub net_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles net.TextChanged

    End Sub

    Private Sub fAmt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fAmt.Click
        finalAmt()
    End Sub

    Private Sub fAmt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fAmt.TextChanged

    End Sub

    ''' <summary>
    ''' cNo is left as it is, so a proposed challan number survives a reset.
    ''' </summary>
    Sub init()
        TyNa.Text = ""
        ' A fresh empty DataSet unbinds dg1 from the previous memo's items.
        Dim ds11 = New DataSet
        dg1.DataSource = ds11
        crem.Text = ""
        tno.Text = ""

        rat.Text = 0
        amt.Text = 0
        ' bag starts at 1, so ckg_Leave gives a quantity before a count is typed.
        bag.Text = "1"
        qt.Text = "0"

        totB.Text = "0"
        totQ.Text = "0"
        vno.Text = "0"
        cBuy.Text = ""
        comm.Text = ""

        oil.Text = "0"
        ffa.Text = "0"
        oilP.Text = "0"
        oilR.Text = "0"
        ffaR.Text = "0"
        fAmt.Text = "0"
        net.Text = "0"
        net1.Text = "0"
        CGSTrat.Text = "0"
        CGSTamt.Text = "0"

    End Sub
    ''' <summary>
    ''' Also used after a memo is deleted, so the form returns to a blank memo carrying the next
    ''' free number.
    ''' </summary>
    Private Sub new_inv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles new_inv.Click
        cnew_Click(sender, e)
        init()
    End Sub

    ''' <summary>
    ''' Loads a saved memo. init clears the form first. The header then fills buyer, vehicle,
    ''' remark, voucher and final amount from columns 2, 4, 5, 6 and 8, and the oil and FFA fields
    ''' from 12 to 16. showItem lists the items.
    ''' </summary>
    Private Sub cNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cNo.SelectedIndexChanged
        init()
        Try
            st = "select  * from SaleMaster where Challan=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", cNo.Text)
            Dim ds11 As New DataSet
            r = adp.Fill(ds11, "cha")

            If r = 0 Then
                MsgBox(" Invalid Challan Code.")
                Exit Sub
            End If

            cBuy.Text = ds11.Tables("cha").Rows(0).Item(2).ToString
            tno.Text = ds11.Tables("cha").Rows(0).Item(4).ToString
            crem.Text = ds11.Tables("cha").Rows(0).Item(5).ToString
            vno.Text = ds11.Tables("cha").Rows(0).Item(6).ToString
            fAmt.Text = ds11.Tables("cha").Rows(0).Item(8).ToString

            foil.Text = ds11.Tables("cha").Rows(0).Item(12).ToString
            ffa.Text = ds11.Tables("cha").Rows(0).Item(13).ToString
            oilP.Text = ds11.Tables("cha").Rows(0).Item(14).ToString
            oilR.Text = ds11.Tables("cha").Rows(0).Item(15).ToString
            ffaR.Text = ds11.Tables("cha").Rows(0).Item(16).ToString

            ' cNo is parsed as a whole number with the invariant culture, so only an integer's
            ' text reaches the SQL. A non-numeric challan throws and is reported as a selection
            ' error.
            Dim challanNo As Long = Long.Parse(cNo.Text, Globalization.CultureInfo.InvariantCulture)
            st = "select  * from SaleItem where Challan=" & challanNo.ToString(Globalization.CultureInfo.InvariantCulture)
            showItem(st)

        Catch ex As Exception
            MsgBox(" Selection Error" & ex.ToString)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Lists the Cash ledger's Receipt rows for the dDat date in dg2, ordered by date and then
    ''' voucher, with the count in co2. Both sides of the date test go through cdate, so stored and
    ''' typed dates compare as dates.
    ''' </summary>
    Private Sub show2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles show2.Click
        Dim objId As Integer
        objId = LedgerId("Cash")
        st = "select * from L" & objId & " where vType='Receipt'  and cdate(vDate)=cdate(?) order by cdate(VDate),VNo"
        adp = New OleDbDataAdapter(st, cn)
        adp.SelectCommand.Parameters.AddWithValue("?", dDat.Text)
        Dim ds11 = New DataSet

        dg2.DataSource = ds11
        r = adp.Fill(ds11, "cha")
        co2.Text = r

        dg2.DataSource = ds11
        dg2.DataMember = "cha"

    End Sub

    ''' <summary>
    ''' Offers each distinct vehicle already recorded on a memo.
    ''' </summary>
    Private Sub tno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tno.Click
        Try
            st = "select distinct Vehicle from SaleMaster order by 1"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")

            tno.Items.Clear()
            Dim i As Integer
            For i = 0 To r - 1
                tno.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)
            Next i
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub tno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tno.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Clears the memo fields through init, and also the receipt and payment panels. vno ends blank
    ''' rather than init's '0'.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        init()
        Dim ds11 = New DataSet
        dg2.DataSource = ds11
        dg3.DataSource = ds11
        vno.Text = ""
        dAmt1.Text = 0
        dAmt2.Text = 0
        lna1.Text = ""
        lna2.Text = ""
        rema1.Text = ""
        rema2.Text = ""
        comAdd1.Text = ""
        comAdd2.Text = ""

    End Sub

    ''' <summary>
    ''' Loads a receipt row back into the receipt panel: cell 0 to voucher, cell 3 to party, cell 5
    ''' to amount and cell 7 to remark. These match the positions where save2_Click wrote the Cash
    ''' row.
    ''' </summary>
    Private Sub dg2_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg2.CellClick
        Try
            If e.RowIndex < 0 Or e.RowIndex = dg2.RowCount - 1 Then Exit Sub
            vno.Text = dg2.Rows(e.RowIndex).Cells(0).Value.ToString
            lna2.Text = dg2.Rows(e.RowIndex).Cells(3).Value.ToString
            dAmt2.Text = dg2.Rows(e.RowIndex).Cells(5).Value.ToString
            rema2.Text = dg2.Rows(e.RowIndex).Cells(7).Value.ToString

        Catch ex As Exception
            MsgBox("Check Selection." & ex.ToString)
        Finally
        End Try

    End Sub

    Private Sub dg2_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg2.CellContentClick

    End Sub


    ''' <summary>
    ''' Keeps fAmt in step with every change to totB, including the one made by showItem.
    ''' </summary>
    Private Sub totB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles totB.TextChanged
        finalAmt()
    End Sub


    ''' <summary>
    ''' Opens a LedgerEntry form prefilled with the lna1 name, the rEx option and the group Sundry
    ''' Creditors, with its update button hidden.
    ''' </summary>
    Private Sub creaLedg1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles creaLedg1.Click
        Dim ledNa As New LedgerEntry()
        ledNa.rEx.Checked = True
        ledNa.leg.Text = lna1.Text
        ledNa.grp.Text = "Sundry Creditors"
        ledNa.updat.Visible = False
        ledNa.Show()
    End Sub

    ''' <summary>
    ''' Does the same for the receipt side, using the lna2 name, the rIn option and the group Sundry
    ''' Debtors.
    ''' </summary>
    Private Sub creaLedg2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles creaLedg2.Click
        Dim ledNa As New LedgerEntry()
        ledNa.rIn.Checked = True
        ledNa.leg.Text = lna2.Text
        ledNa.grp.Text = "Sundry Debtors"
        ledNa.updat.Visible = False
        ledNa.Show()
    End Sub

    Private Sub Label25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label25.Click

    End Sub

    Private Sub vno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vno.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Delete Memo: undoes what Save Memo and Save Item wrote for the challan in cNo. Its date,
    ''' voucher and cash/bank ledger are read from the SaleMaster row; the stock is reversed on
    ''' that date, as RiceSale and GunnySale work on dDat.
    ''' </summary>
    Private Sub cDELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cDELETE.Click
        If MessageBox.Show(" Confirm Delete Cash Memo? Master and Item data will be deleted permanently.",
                               "Delete", MessageBoxButtons.YesNo,
                            MessageBoxIcon.Question,
                            MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Try
            st = "select * from SaleMaster where Challan=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", cNo.Text)
            Dim dm As New DataSet
            ' The header is read before anything is removed, because its date, voucher and ledger
            ' columns drive the deletes below.
            If adp.Fill(dm, "cha") = 0 Then
                MsgBox(" Invalid Challan Code.")
                Exit Sub
            End If
            Dim vn As String = dm.Tables("cha").Rows(0).Item(6).ToString
            ' The form's date stays moved to the memo's date after the delete.
            dDat.Value = CDate(dm.Tables("cha").Rows(0).Item(1))
            If cn.State = ConnectionState.Closed Then cn.Open()

            st = "select * from SaleItem where Challan=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", cNo.Text)
            Dim di As New DataSet
            adp.Fill(di, "cha")
            ' Each item posted its commodity's ledger row under the memo's voucher and took its
            ' quantity and bags off the day's stock.
            For Each row As DataRow In di.Tables("cha").Rows
                ' In SaleItem, column 1 is the commodity, 2 the bag count and 4 the quantity,
                ' matching the insert order in bsave_1_Click. When two items share a commodity,
                ' the second ledger delete finds nothing left to remove.
                st = "delete from L" & LedgerId(row.Item(1).ToString) & " where vNo=?"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vn)
                cmd.ExecuteNonQuery()
                RiceSale("delete", row.Item(1).ToString, row.Item(4))
                GunnySale("delete", "BAG", row.Item(2))
            Next

            ' Items are removed before the header. The shared field st is the loop variable, so it
            ' ends holding the last statement.
            For Each st In {"delete from SaleItem where Challan=?", "delete from SaleMaster where Challan=?"}
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", cNo.Text)
                cmd.ExecuteNonQuery()
            Next
            ' These deletes are keyed by voucher: the Bag rows, the row in the ledger named in
            ' header column 10 (which finalS_Click wrote), and the Voucher table's row.
            For Each st In {"delete from Bag where VNo=?", "delete from L" & LedgerId(dm.Tables("cha").Rows(0).Item(10).ToString) & " where vNo=?", "delete from Voucher where vNo=?"}
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vn)
                cmd.ExecuteNonQuery()
            Next
            MsgBox(" Successfully Delete Challan.")
            ' Resets to a blank memo with the next challan number.
            new_inv_Click(sender, e)
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Delete Item: undoes what Save Item wrote for the item picked in dg1: its SaleItem row, its
    ''' quantity and bags on the day's stock, its Bag row and its commodity-ledger row.
    ''' </summary>
    Private Sub delete_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete_item.Click
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()
            ' Matches on challan, commodity and brand from the entry fields. A zero count means
            ' the fields name no item of this memo, and nothing else is changed.
            st = "delete from SaleItem where Challan=? and Commodity=? and BrandName=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", cNo.Text)
            cmd.Parameters.AddWithValue("?", comm.Text)
            cmd.Parameters.AddWithValue("?", TyNa.Text)
            If cmd.ExecuteNonQuery() = 0 Then
                MsgBox("Selection is wrong. Click on the item.")
                Exit Sub
            End If
            ' The stock is reversed by the amounts now in qt and bag, using the date in dDat.
            RiceSale("delete", comm.Text, qt.Text)
            GunnySale("delete", "BAG", bag.Text)

            st = "delete from Bag where VNo=? and Commodity=? and BrandName=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.Parameters.AddWithValue("?", comm.Text)
            cmd.Parameters.AddWithValue("?", TyNa.Text)
            cmd.ExecuteNonQuery()
            ' Removes every row under this voucher in the commodity's ledger. On a memo with two
            ' items of the same commodity, both ledger rows go.
            st = "delete from L" & LedgerId(comm.Text) & " where vNo=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.ExecuteNonQuery()
            MsgBox(" Successfully Deleted.")
            st = "select  * from SaleItem where Challan=" & Val(cNo.Text)
            ' Reloads dg1 and recomputes the totals from the items that remain.
            showItem(st)
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
End Class
