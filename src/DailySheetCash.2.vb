Imports System.Data.OleDb
Partial Public Class DailySheetCash
    Inherits System.Windows.Forms.Form

    Private Sub save2_Click(sender As Object, e As EventArgs) Handles save2.Click
        Try
            Dim led As Integer
            Dim saa() As String
            led = LedgerId(lna2.Text)
            ' These early exits are inside the Try, so Finally still closes the connection.
            If led = 0 Then MsgBox(lna2.Text & " Invalid Ledger.") : Exit Sub
            If dAmt2.Text = "" Then MsgBox("Empty  Amount.") : Exit Sub

            If cn.State = ConnectionState.Closed Then cn.Open()

            ' VoucherSave runs before both ledger rows are written. The two rows share vno.Text as
            ' their voucher number.
            VoucherSave()
            led = LedgerId("Cash")
            ' Cash is credited with the customer's name as the account. The amount goes in the
            ' first of the two amount columns. The matching debit below puts it in the second
            ' column.
            st = "insert into L" & led & " values(?,'" & dDat.Text & "','Cr',?,'Receipt',?,0,?)"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.Parameters.AddWithValue("?", lna2.Text)
            cmd.Parameters.AddWithValue("?", dAmt2.Text)
            cmd.Parameters.AddWithValue("?", rema2.Text)
            cmd.ExecuteNonQuery()

            led = LedgerId(lna2.Text)
            saa = {"insert into L", led, " values(?,'", dDat.Text, "','Dr','Cash','Receipt',0,?,?)"}
            st = String.Concat(saa)
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.Parameters.AddWithValue("?", dAmt2.Text)
            cmd.Parameters.AddWithValue("?", rema2.Text)
            cmd.ExecuteNonQuery()

            show2_Click(sender, e)
            dAmt2.Text = ""

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
    Private Sub lna1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lna1.SelectedIndexChanged
        Try
            st = "select * from Ledger where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", lna1.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            ' This reads as (r = 0) = False, so the address is filled only when at least one
            ' ledger row matched. Only the first row is used, and its column 6 holds the address.
            If r = 0 = False Then
                comAdd1.Text = ds1.Tables("cha").Rows(0).Item(6).ToString

            Else
                MsgBox("Wrong Ledger.")
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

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
    Private Sub dg3_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dg3.CellClick
        Try
            ' Row -1 is the header and the last row is the grid's empty new-row placeholder.
            ' Neither has values to copy.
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

    Private Sub bsave_1_Click(sender As Object, e As EventArgs) Handles bsave_1.Click


        Dim dSet As DataSet
        Dim brc As Integer
        Dim trNo As String
        Dim vn As Integer
        Dim led As Integer
        Dim thr, x As System.Exception
        Dim saa() As String

        If bag.Text = "" Or qt.Text = "" Or comm.Text = "" Or cBuy.Text = "" Or cNo.Text = "" Or lna3.Text = "" Then MsgBox(" Empty Data.") : Exit Sub

        st = "select * from SaleMaster where Challan=?"
        adp = New OleDbDataAdapter(st, cn)
        adp.SelectCommand.Parameters.AddWithValue("?", cNo.Text)
        dSet = New DataSet
        brc = adp.Fill(dSet, "cha")
        ' A SaleMaster row is created only for the first item of a challan. Later items go
        ' straight to SaleItem.
        If brc = 0 Then saveMaster_Click(sender, e)


        Try
            ' saveMaster_Click closes the connection in its Finally, so it has to be reopened
            ' before the item insert.
            If cn.State = ConnectionState.Closed Then cn.Open()
            st = "insert into SaleItem values(?,?,?,?,?,?,?,?,?,?,?,?,?)"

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
            ' qt.Text and bag.Text are converted to Double here, before RiceSale and GunnySale
            ' run. Non-numeric text therefore throws into this method's Catch, not into theirs.
            RiceSale("save", comm.Text, qt.Text)
            GunnySale("save", "BAG", bag.Text)

            st = "select max(TranNo) from  Bag"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            vn = 0
            If ds1.Tables("cha").Rows(0).Item(0).ToString = "" Then
                vn = 1
            Else
                Dim bb As Integer
                ' Bag TranNo is one more than the current maximum, so a maximum of 41 gives 42. An
                ' empty Bag table returns a null maximum, whose text is "", and numbering then
                ' starts at 1.
                bb = ds1.Tables("cha").Rows(0).Item(0) + 1
                vn = bb
            End If
            trNo = "Sale"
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
            led = LedgerId(comm.Text)
            ' Leaving here keeps the SaleItem, stock and Bag rows already written. Finally still
            ' closes the connection.
            If led = 0 Then MsgBox(comm.Text & " Invalid Ledger. Create New Ledger.") : Exit Sub
            Try
                saa = {"insert into L", led, " values(?,'", dDat.Text, "','Dr',?,'Sale',0,?,?)"}
                st = String.Concat(saa)
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vno.Text)
                cmd.Parameters.AddWithValue("?", lna3.Text)
                cmd.Parameters.AddWithValue("?", net.Text)
                cmd.Parameters.AddWithValue("?", crem.Text)
                cmd.ExecuteNonQuery()
            Catch thr
            End Try

            '---------------------------
            MsgBox(" Successfully Saved Data.")
            ' The challan number is turned into a number with Val, so text that is not numeric
            ' becomes 0.
            st = "select  * from SaleItem where Challan=" & Val(cNo.Text)
            showItem(st)
            TyNa.Text = ""
        Catch x
            ' Every failure in this block shows this text, whatever the cause.
            MsgBox("Challan Already Exist. Improper Data." & Environment.NewLine & x.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    Public Sub showItem(ByVal ddd As String)
        Try
            Dim c, qx As Double
            Dim i As Integer
            st = ddd
            adp = New OleDbDataAdapter(st, cn)
            dsDepo = New DataSet
            dg1.DataSource = dsDepo
            r = adp.Fill(dsDepo, "cha")
            ' co3 shows the number of item rows loaded.
            co3.Text = r
            With dg1
                .DataSource = dsDepo
                .DataMember = "cha"
                ' The width settings expect at least nine result columns. Column 6 keeps its
                ' default width.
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
            ' After the loop the entry boxes show the last item's values. Totals sum quantity
            ' (column 4) and net (column 11). For example, nets of 100 and 250.5 give totB =
            ' 350.5. With no rows both totals are 0.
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
    ''' Each stock table holds at most one row per sale date. The first sale of a day inserts that
    ''' row with Delivered = qn, and later sales add to Delivered.
    ''' </summary>
    Public Sub RiceSale(ByVal oper As String, ByVal chh As String, ByVal qn As Double)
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
                ' Deleting when the day has no row changes nothing. Delivered is reduced only on
                ' an existing row.
                If r = 0 Then

                Else
                    st = "update " & tbl & " set Delivered=Delivered-" & qn & "  where cdate(SDate)=cdate('" & dDat.Text & "')"
                    cmd = New OleDbCommand(st, cn)
                    r = cmd.ExecuteNonQuery
                End If

            End If
        Catch e As Exception
            ' Any error is reported as a missing opening balance, including a rejected stock name.
            ' The connection is left open for the caller to close.
            MsgBox(chh & " has no Opening Balance." & Environment.NewLine & e.ToString)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' This is the same daily Delivered bookkeeping as RiceSale. It is called with "BAG", so it
    ''' works on [stockBAG].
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
    Private Shared Function StockTable(ByVal name As String) As String
        ' A bracket inside the name would end the bracketed identifier early, so such names are
        ' refused. For example, "Urea" becomes "[stockUrea]". Nothing also throws, and the
        ' caller's Catch shows it.
        If name Is Nothing OrElse name.IndexOfAny(New Char() {"["c, "]"c}) >= 0 Then Throw New ArgumentException("Invalid stock name: " & name)
        Return "[stock" & name & "]"
    End Function

    Private Sub saveMaster_Click(sender As Object, e As EventArgs) Handles saveMaster.Click
        ' A buyer text containing "<" is treated as an empty buyer. This exit is outside the Try,
        ' so the connection state is left unchanged.
        If cBuy.Text = "" Or cBuy.Text.Contains("<") Then MsgBox(" Empty Buyer Name.") : Exit Sub
        Try
            ' This exit is inside the Try, so Finally closes the connection.
            If cNo.Text.Trim = "" Or cBuy.Text = "" Then MsgBox(" Empty Field Data.") : Exit Sub
            VoucherSave()

            If cn.State = ConnectionState.Closed Then cn.Open()

            ' The challan date comes from the picker text. The remaining literal columns start as
            ' empty strings or zero.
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
End Class
