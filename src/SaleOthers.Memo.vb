' Reads and writes the sale memo (challan) records through an OLE DB connection, using shared
' statement, adapter, data set, command and row-count fields that most handlers overwrite. Each
' method relies on those fields only between its own assignments. Choosing a challan number loads
' its SaleMaster row into the form fields and its SaleItem rows into the grid through showItem.
' The up and down buttons step through the number list and so trigger that load. Deleting relies
' on the loaded fields, removes master, item, ledger and voucher rows, and reverses stock through
' RiceSale, while nct and fun build an amount in words into the shared string w.
Imports System.Data.OleDb
Partial Public Class SaleOthers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prepares a blank memo. It fills the challan list with the existing numbers in ascending
    ''' order, then proposes the current maximum plus one; a highest stored challan of 41 gives 42.
    ''' </summary>
    Private Sub cnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cnew.Click
        saveMaster.Visible = True

        pur_gb1.Visible = False

        dchno.Text = ""
        toBan.Text = ""

        toAcno.Text = ""

        st = "select  Challan from SaleMaster order by Challan"
        adp = New OleDbDataAdapter(st, cn)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")
        cNo.Items.Clear()

        Dim I As Integer = 0
        Dim J As Integer = 0

        Dim D As Integer
        For J = I To r - 1
            cNo.Items.Add(ds1.Tables("cha").Rows(J).Item(0).ToString)
        Next

        st = "select max(Challan) from SaleMaster"
        adp = New OleDbDataAdapter(st, cn)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")
        ' MAX over an empty table returns NULL, whose ToString is empty, so the first memo is
        ' numbered 1 and the method returns early.
        If ds1.Tables("cha").Rows(0).Item(0).ToString = "" Then
            cNo.Text = 1
            Return
        End If

        D = ds1.Tables("cha").Rows(0).Item(0) + 1
        cNo.Text = D


    End Sub

    ''' <summary>
    ''' Bank names go to toBan and first-column keys go to idno, read from the same rows in the same
    ''' order, so an index in one list matches the same bank in the other.
    ''' </summary>
    Private Sub SaleOthers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        new_inv_Click(sender, e)
        initItem()


        Try
            st = "select * from BankMaster order by BName"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            toBan.Items.Clear()
            idno.Items.Clear()


            Dim I As Integer = 0
            Dim J As Integer = 0


            For J = I To r - 1
                toBan.Items.Add(ds1.Tables("cha").Rows(J).Item(3))
                idno.Items.Add(ds1.Tables("cha").Rows(J).Item(0))
            Next
        Catch ex As Exception : MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the challan list on each click so that numbers saved since the form opened appear.
    ''' </summary>
    Private Sub cNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cNo.Click
        st = "select  Challan from SaleMaster order by Challan"
        adp = New OleDbDataAdapter(st, cn)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")
        cNo.Items.Clear()

        Dim I As Integer = 0
        Dim J As Integer = 0
        Dim D As Integer
        For J = I To r - 1
            cNo.Items.Add(ds1.Tables("cha").Rows(J).Item(0).ToString)

        Next

    End Sub

    ''' <summary>
    ''' Loads the chosen challan. Master columns go to the form fields by position, the payment
    ''' panels follow cBuy and the ledger name, and the items are shown through showItem.
    ''' </summary>
    Private Sub cNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cNo.SelectedIndexChanged
        init()
        Try
            ' CDbl throws on non-numeric text, and that exception lands in the Selection Error
            ' handler below.
            st = "select  * from SaleMaster where Challan=" & CDbl(cNo.Text)
            adp = New OleDbDataAdapter(st, cn)
            Dim ds As DataSet = New DataSet
            r = adp.Fill(ds, "cha")

            If r = 0 Then
                MsgBox(" Invalid Challan Code.")
                Exit Sub
            End If
            cdat.Text = ds.Tables("cha").Rows(0).Item(1).ToString
            bNam.Text = ds.Tables("cha").Rows(0).Item(2).ToString
            cAdd.Text = ds.Tables("cha").Rows(0).Item(3).ToString
            tno.Text = ds.Tables("cha").Rows(0).Item(4).ToString
            crem.Text = ds.Tables("cha").Rows(0).Item(5).ToString
            vno.Text = ds.Tables("cha").Rows(0).Item(6).ToString

            OtherAmt1.Text = ds.Tables("cha").Rows(0).Item(7).ToString

            fAmt.Text = ds.Tables("cha").Rows(0).Item(8).ToString
            aadh.Text = ds.Tables("cha").Rows(0).Item(9).ToString


            lna.Text = ds.Tables("cha").Rows(0).Item(10).ToString
            dchno.Text = ds.Tables("cha").Rows(0).Item(11).ToString

            ' The branch reads cBuy as it already stands in the form. A Direct Sale whose ledger
            ' name is not Cash is treated as a bank sale, and its bank details are looked up by
            ' that ledger name.
            If cBuy.Text = "Direct Sale" And lna.Text <> "Cash" Then
                rd22.Checked = True
                PanelBankto.Visible = True
                PanelBnk.Visible = True

                Try
                    Dim stm As String
                    stm = "select * from BankMaster where Lname='" & lna.Text.Replace("'", "''") & "'"
                    adp = New OleDbDataAdapter(stm, cn)
                    ' These locals shadow the shared ds1 and r, so the lookup leaves the shared
                    ' data set untouched. A lookup error is ignored, and the bank fields then keep
                    ' their previous text.
                    Dim ds1 As DataSet = New DataSet
                    Dim r As Integer = adp.Fill(ds1, "cha")
                    If r <> 0 Then
                        idno.Text = ds1.Tables("cha").Rows(0).Item(0).ToString
                        toBan.Text = ds1.Tables("cha").Rows(0).Item(3).ToString
                        toAcno.Text = ds1.Tables("cha").Rows(0).Item(5).ToString
                    End If
                Catch ex As Exception
                End Try

            ElseIf cBuy.Text = "Direct Sale" Then
                rd11.Checked = True
                PanelBankto.Visible = False
                PanelBnk.Visible = False
            Else
                ' Any buyer text other than Direct Sale selects rd33 and hides both bank panels.
                rd33.Checked = True
                PanelBankto.Visible = False
                PanelBnk.Visible = False

            End If

            oil.Text = ds.Tables("cha").Rows(0).Item(12).ToString
            ffa.Text = ds.Tables("cha").Rows(0).Item(13).ToString

            oilP.Text = ds.Tables("cha").Rows(0).Item(14).ToString
            oilR.Text = ds.Tables("cha").Rows(0).Item(15).ToString
            ffaR.Text = ds.Tables("cha").Rows(0).Item(16).ToString

            OtherLess2.Text = ds.Tables("cha").Rows(0).Item(17).ToString
            OtherAmt2.Text = ds.Tables("cha").Rows(0).Item(18).ToString
            OtherLess3.Text = ds.Tables("cha").Rows(0).Item(19).ToString

            OtherAmt3.Text = ds.Tables("cha").Rows(0).Item(20).ToString

            ' showItem replaces the shared statement, adapter and row count set above.
            st = "select  * from SaleItem where Challan=" & CDbl(cNo.Text)
            showItem(st)

            pur_gb1.Visible = True


        Catch ex As Exception
            MsgBox((" Selection Error" + ex.ToString))
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Steps to the previous challan in the list. Setting Text to a list item selects it, which
    ''' raises SelectedIndexChanged and loads that memo.
    ''' </summary>
    Private Sub downMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles downMemo.Click
        Dim d As Integer
        If cNo.Text = "" Or cNo.Items.Count = 0 Then
            Exit Sub
        End If
        d = cNo.Items.IndexOf(cNo.Text)
        ' IndexOf gives -1 for text not in the list and 0 for the first item, so both cases stop
        ' here.
        If d < 1 Then
            Exit Sub
        End If
        d -= 1
        cNo.Text = cNo.Items(d)

    End Sub

    ''' <summary>
    ''' Steps to the next challan. Empty text starts at the first item, and text not in the list
    ''' gives IndexOf -1, which also becomes index 0. With three items, index 1 moves to 2 and index
    ''' 2 stays put.
    ''' </summary>
    Private Sub upMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upMemo.Click
        Dim d As Integer = 0
        If cNo.Items.Count = 0 Then
            Exit Sub
        End If
        Select Case cNo.Text
            Case ""
                d = 0
            Case Else
                d = cNo.Items.IndexOf(cNo.Text)
                If d = cNo.Items.Count - 1 Then
                    Exit Sub
                End If
                d = d + 1
        End Select

        cNo.Text = cNo.Items(d)
    End Sub

    ''' <summary>
    ''' Offers each vehicle number already used on a sale, listed once, in sorted order.
    ''' </summary>
    Private Sub tno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tno.Click
        Try
            st = "select distinct Vehicle from SaleMaster order by 1"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            tno.Items.Clear()


            Dim I As Integer = 0
            Dim J As Integer = 0


            For J = I To r - 1
                tno.Items.Add(ds1.Tables("cha").Rows(J).Item(0).ToString)

            Next
        Catch ex As Exception : MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub tno_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tno.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Saving needs a challan number and a buyer. The write is delegated to saveMaster_Click, and
    ''' it counts as done only when that handler has hidden its button.
    ''' </summary>
    Private Sub SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SAVE.Click
        Dim ccdate, ccTime As String

        ccdate = Format(Date.Now.Day, "00") & "-" & Format(Date.Now.Month, "00") & "-" & Format(Date.Now.Year, "0000")
        ccTime = Now.Hour.ToString("00") & ":" & Now.Minute.ToString("00") & ":" & Now.Second.ToString("00")

        Try
            If cNo.Text = "" Or cBuy.Text = "" Then
                MsgBox(" Empty Data.")
                Exit Sub
            End If
            If cn.State = ConnectionState.Closed Then cn.Open()
            ' The memo is saved as Save Memo (saveMaster) saves it, which hides its button once
            ' the memo is written.
            Call saveMaster_Click(sender, e)
            If saveMaster.Visible Then Exit Sub


            SAVE.Enabled = False
            MsgBox("Challan Saved.")
            pur_gb1.Visible = True




        Catch ex As Exception
            ' Any exception reaches this message, not only one from a duplicate number.
            MsgBox("Challan No. Already Present. Operation Failure." + ex.ToString)


        Finally
            ' Runs on every exit, including the early Exit Sub paths, so the connection is closed
            ' after each save attempt.
            cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Adjusts the stock table whose name is "stock" followed by chh, for the date in cdat; chh "X"
    ''' targets stockX. qn is added on save and subtracted on delete. The method opens the
    ''' connection if needed but leaves closing it to the caller.
    ''' </summary>
    Sub RiceSale(ByVal oper As String, ByVal chh As String, ByVal qn As Double)
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()
            If oper = "save" Then

                st = "select * from stock" & chh & " where SDate='" & cdat.Text.Replace("'", "''") & "'"
                adp = New OleDbDataAdapter(st, cn)
                ds1 = New DataSet
                r = adp.Fill(ds1, "cha")
                ' The first sale on a date inserts a row with qn in its fourth column and zeros
                ' elsewhere; later sales on that date add qn to Delivered.
                If r = 0 Then
                    st = "insert into stock" & chh & " values('" + cdat.Text.Replace("'", "''") + "',0,0," & qn & ",0)"
                Else
                    st = "update stock" & chh & " set Delivered=Delivered+" & qn &
                            "  where cdate(SDate)=cdate('" & cdat.Text.Replace("'", "''") & "')"

                End If


                cmd = New OleDbCommand(st, cn)
                r = cmd.ExecuteNonQuery()
            ElseIf oper = "delete" Then
                st = "select * from stock" & chh & " where SDate='" & cdat.Text.Replace("'", "''") & "'"
                adp = New OleDbDataAdapter(st, cn)
                ds1 = New DataSet
                r = adp.Fill(ds1, "cha")
                ' A delete with no row for that date changes nothing.
                If r <> 0 Then

                    st = "update stock" & chh & " set Delivered=Delivered-" & qn &
                            "  where cdate(SDate)=cdate('" & cdat.Text.Replace("'", "''") & "')"


                    cmd = New OleDbCommand(st, cn)
                    r = cmd.ExecuteNonQuery()
                End If

            End If

        Catch ex As Exception
            ' Every failure is reported with this message and then swallowed, so a caller's
            ' sequence of steps continues.
            MsgBox(chh + " has no Opening Balance." + Environment.NewLine + ex.ToString)

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Lists every sale item with its challan date, ordered by the converted date value rather than
    ''' its text.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        st = "select ii.*,Challan_Date from SaleItem ii,SaleMaster mm where mm.Challan=ii.Challan order by cdate(Challan_Date)"
        showItem(st)
    End Sub

    Private Sub totPeri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles totPeri.Click

        ' BETWEEN includes both ends, so items dated dp1 or dp2 are listed.
        st = "select ii.*,Challan_Date  from SaleItem ii,SaleMaster mm where mm.Challan=ii.Challan and cdate(Challan_Date) between cdate('" + dp1.Text.Replace("'", "''") & "') and cdate('" + dp2.Text.Replace("'", "''") + "')  order by cdate(Challan_Date)"
        showItem(st)
    End Sub

    Private Sub totSeller_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles totSeller.Click
        ' Runs the same period report, narrowed to the buyer in cBuy.
        st = "select ii.*,Challan_Date  from SaleItem ii,SaleMaster mm where mm.Challan=ii.Challan and Buyer='" & cBuy.Text.Replace("'", "''") & "' and  cdate(Challan_Date) between cdate('" + dp1.Text.Replace("'", "''") & "') and cdate('" + dp2.Text.Replace("'", "''") + "')  order by cdate(Challan_Date)"
        showItem(st)
    End Sub

    Private Sub totType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles totType.Click

        ' Runs the same period report, narrowed to the commodity in comm1.
        st = "select ii.*,Challan_Date  from SaleItem ii,SaleMaster mm where mm.Challan=ii.Challan and  Commodity='" & comm1.Text.Replace("'", "''") & "' and  cdate(Challan_Date) between cdate('" + dp1.Text.Replace("'", "''") & "') and cdate('" + dp2.Text.Replace("'", "''") + "')  order by cdate(Challan_Date)"
        showItem(st)
    End Sub


    ''' <summary>
    ''' Binds the query result to the grid and shows the row count in co. It totals quantity (column
    ''' 4) into totQ and net amount (column 11) into totB. The entry fields are overwritten for each
    ''' row, so they end up holding the last row.
    ''' </summary>
    Sub showItem(ByVal ddd As String, Optional ByVal chal As String = Nothing)
        Try
            st = ddd
            adp = New OleDbDataAdapter(st, cn)
            ' A query with a ? takes the challan as its parameter.
            If chal IsNot Nothing Then adp.SelectCommand.Parameters.AddWithValue("?", chal)
            dsDepo = New DataSet
            dg1.DataSource = dsDepo
            r = adp.Fill(dsDepo, "cha")
            co.Text = r
            dg1.DataSource = dsDepo
            dg1.DataMember = "cha"
            ' These widths need at least nine columns; a shorter result throws and is reported by
            ' the handler below. Column 6 keeps its default width.
            dg1.Columns(0).Width = 50
            dg1.Columns(1).Width = 200
            dg1.Columns(2).Width = 50
            dg1.Columns(3).Width = 60
            dg1.Columns(4).Width = 70
            dg1.Columns(5).Width = 70
            dg1.Columns(7).Width = 70
            dg1.Columns(8).Width = 70

            Dim Q As Double = 0
            Dim tq As Double = 0
            Dim I As Integer = 0
            Dim J As Integer = 0


            For J = I To r - 1
                comm.Text = dsDepo.Tables("cha").Rows(J).Item(1).ToString
                bag.Text = dsDepo.Tables("cha").Rows(J).Item(2).ToString
                qt.Text = dsDepo.Tables("cha").Rows(J).Item(4).ToString
                rat.Text = dsDepo.Tables("cha").Rows(J).Item(5).ToString
                amt.Text = dsDepo.Tables("cha").Rows(J).Item(6).ToString
                CGSTrat.Text = dsDepo.Tables("cha").Rows(J).Item(7).ToString
                lessRat.Text = dsDepo.Tables("cha").Rows(J).Item(8).ToString
                CGSTamt.Text = dsDepo.Tables("cha").Rows(J).Item(9).ToString
                less.Text = dsDepo.Tables("cha").Rows(J).Item(10).ToString
                uni.Text = dsDepo.Tables("cha").Rows(J).Item(12).ToString
                SGSTrat.Text = dsDepo.Tables("cha").Rows(J).Item(13).ToString
                SGSTamt.Text = dsDepo.Tables("cha").Rows(J).Item(14).ToString
                hsn.Text = dsDepo.Tables("cha").Rows(J).Item(15).ToString
                ' In VB, a string plus a number converts the string to Double, so this adds the
                ' two tax amounts: "9" + 0 + "9" gives 18. An empty amount fails the conversion
                ' and aborts the loop.
                ttax.Text = CGSTamt.Text + 0 + SGSTamt.Text
                net.Text = dsDepo.Tables("cha").Rows(J).Item(11).ToString

                ' The same implicit conversion accumulates the totals; quantities 10 and 2.5 give
                ' 12.5.
                tq = tq + dsDepo.Tables("cha").Rows(J).Item(4).ToString
                Q = Q + dsDepo.Tables("cha").Rows(J).Item(11).ToString

            Next

            totB.Text = Q
            ' finalAmt runs after totB is set but before totQ is updated.
            finalAmt()
            totQ.Text = tq
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Deletion depends on vno, lna, cBuy and cdat holding the values loaded for this challan. The
    ''' ledger, voucher and stock reversals use those fields instead of re-reading the master row.
    ''' The confirmation defaults to Yes.
    ''' </summary>
    Private Sub cDELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cDELETE.Click
        If MessageBox.Show(" Confirm Delete Cash Memo? Master and Item data will be deleted permanently.",
                               "Delete", MessageBoxButtons.YesNo,
                            MessageBoxIcon.Question,
                            MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim ucost As Double
        Dim llno As Integer
        Try


            If cNo.Text = "" Then
                MsgBox(" Empty Data.")
                Exit Sub
            End If
            If cn.State = ConnectionState.Closed Then cn.Open()
            ' The statements run one by one with no transaction. An exception stops the sequence,
            ' leaves earlier deletions in effect, and shows a generic message without details.
            st = "delete from SaleMaster where Challan=" & CDbl(cNo.Text)
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

            ' Item rows are read before SaleItem is deleted, because both the ledger clean-up and
            ' the stock reversal need them.
            st = "select * from SaleItem where Challan=" & CDbl(cNo.Text)
            adp = New OleDbDataAdapter(st, cn)
            dsDepo = New DataSet

            r = adp.Fill(dsDepo, "cha")
            Dim I As Integer = 0
            Dim J As Integer = 0
            For J = I To r - 1
                ' Each item's commodity names a ledger whose table is L followed by LedgerId's
                ' result; that table's rows for this memo's voucher number are removed.
                llno = LedgerId((dsDepo.Tables("cha").Rows(J).Item(1).ToString))
                st = "delete from L" & llno & " where vNo=" & CDbl(vno.Text)
                cmd = New OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()
            Next

            st = "select  * from SaleItem where Challan=" & CDbl(cNo.Text)
            adp = New OleDbDataAdapter(st, cn)
            dsDepo = New DataSet
            dg1.DataSource = dsDepo
            r = adp.Fill(dsDepo, "cha")
            Dim trNo As String
            Dim trData As String
            Dim ucod As String
            For J = I To r - 1
                trNo = dsDepo.Tables("cha").Rows(J).Item(1).ToString
                trData = dsDepo.Tables("cha").Rows(J).Item(4).ToString
                ucod = dsDepo.Tables("cha").Rows(J).Item(2).ToString
                ' Val returns 0 for a non-numeric quantity, so such a row leaves stock unchanged.
                RiceSale("delete", trNo, Val(trData))

            Next

            st = "delete from SaleItem where Challan=" & CDbl(cNo.Text)

            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

            ' The buyer ledger (cBuy) and the payment ledger (lna) lose their entries for the same
            ' voucher number before the Voucher row is deleted.
            llno = LedgerId(cBuy.Text)
            st = "delete from L" & llno & " where vNo=" & CDbl(vno.Text)
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

            llno = LedgerId(lna.Text)
            st = "delete from L" & llno & " where vNo=" & CDbl(vno.Text)
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()


            st = "delete from Voucher where VNo=" & CDbl(vno.Text)
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

            MsgBox(" Successfully Delete Challan.")


        Catch ex As Exception
            MsgBox("Duplicate Challanor Empty Data or Improper Data Enter. Check Properly.")

        Finally

            cn.Close()
        End Try


    End Sub
    ''' <summary>
    ''' Appends the words for 1 to 99 to w. 11 to 19 use teen by the units digit, and 1 to 9 use u.
    ''' The rest, including 10, use t by the tens digit plus u for a nonzero unit, so 47 gives t(4),
    ''' a space, then u(7), since Int floors 47 / 10 = 4.7 to 4.
    ''' </summary>
    Public Sub fun(ByVal n As Integer)
        If n > 10 And n < 20 Then
            w = w + teen(n Mod 10)
        ElseIf n > 0 And n < 10 Then
            w = w + u(n)
        Else
            If (n Mod 10 = 0) Then
                w = w + t(Int(n / 10))
            Else
                w = w + t(Int(n / 10)) + " " + u(n Mod 10)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Appends n in words using crore (10,000,000), lakh (100,000), thousand and hundred groups; w
    ''' is not cleared, so callers must reset it. 12,345,678 passes 1 then Crore, 23 then Lac, 45
    ''' then Thousand, 6 then Hundred, and finally 78 to fun.
    ''' </summary>
    Public Sub nct(ByVal n As Integer)
        ' The group branches apply only to values below 1,000,000,000.
        If n > 9999999 And n < 1000000000 Then
            fun(Int(n / 10000000))
            w = w + " Crore "
            n = n Mod 10000000
        End If
        If n > 99999 And n < 10000000 Then
            fun(Int(n / 100000))
            w = w + " Lac "
            n = n Mod 100000
        End If
        If n > 999 And n < 100000 Then
            fun(Int(n / 1000))
            w = w + " Thousand "
            n = n Mod 1000
        End If
        If n > 99 And n < 1000 Then
            fun(Int(n / 100))
            w = w + " Hundred "
            n = n Mod 100
        End If
        ' A zero remainder adds nothing, so 500 ends right after " Hundred ".
        If n <> 0 Then
            fun(n)
        End If
    End Sub


End Class
