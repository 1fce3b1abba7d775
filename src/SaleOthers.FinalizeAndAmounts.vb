' Drives a sale memo form: it works out item amounts, tax, bran oil and FFA adjustments and the
' memo total, saves items, memo totals and ledger postings, and prints the memo. Amounts flow
' through chains of TextChanged, Leave and Click handlers that feed netCalcu (item net) and
' finalAmt (memo total in fAmt). Every handler shares the form-level fields cn, st, cmd, adp, ds1
' and r, so each query overwrites the previous one's command and results. Handlers that write open
' cn when it is closed and close it in Finally. Ledger postings go to a per-ledger table named "L"
' plus the id that LedgerId returns.
Imports System.Data.OleDb

Partial Public Class SaleOthers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites the memo header row of SaleMaster whose Challan equals cNo; if no row matches,
    ''' nothing changes and the success message still shows.
    ''' </summary>
    Private Sub updat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updat.Click
        Try
            ' The connection is shared by every handler, so it is opened only when closed and
            ' always closed again in Finally, including after a failure.
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            st = "update SaleMaster  set Challan_Date=?,Buyer=?,BuyerAddress=?,OtherCharge=?,Vehicle=?,Remark=? where Challan=?"
            cmd = New OleDbCommand(st, cn)
            ' OleDb ignores parameter names and binds them by position, so these AddWithValue
            ' calls must stay in the same order as the ? marks in st.
            cmd.Parameters.AddWithValue("?", cdat.Text)
            cmd.Parameters.AddWithValue("?", bNam.Text)
            cmd.Parameters.AddWithValue("?", cAdd.Text)
            cmd.Parameters.AddWithValue("?", aadh.Text)
            cmd.Parameters.AddWithValue("?", tno.Text)
            cmd.Parameters.AddWithValue("?", crem.Text)
            cmd.Parameters.AddWithValue("?", cNo.Text)
            cmd.ExecuteNonQuery()
            ' pur_gb1 is shown only after the update has run without an exception.
            pur_gb1.Visible = True
            MsgBox(" Successfully Commodity Updated.")

        Catch ex As Exception
            ' Any failure, whether in opening, converting or executing, ends here with the same
            ' message.
            MsgBox("Wrond Data Input.")
        Finally
            cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Saves the memo totals and charges, then posts the memo's final amount to a ledger table; the
    ''' SaleMaster update is already done before any ledger check can exit.
    ''' </summary>
    Private Sub finalS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles finalS.Click
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' Fifteen placeholders, matched one for one and in order by the fifteen parameters
            ' that follow, the last being the Challan key.
            st = "update SaleMaster set OtherChargeAmt=?,NetAmount=?,OtherCharge=?,Ledger=?,BankDetails=?,Oil=?,FFA=?,OilPrem=?,OilRebate=?,FFARebate=?,OtherCharge2=?,OtherChargeAmt2=?,OtherCharge3=?,OtherChargeAmt3=? where Challan=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", OtherAmt1.Text)
            cmd.Parameters.AddWithValue("?", fAmt.Text)
            cmd.Parameters.AddWithValue("?", OtherLess1.Text)
            cmd.Parameters.AddWithValue("?", lna.Text)
            cmd.Parameters.AddWithValue("?", dchno.Text)
            cmd.Parameters.AddWithValue("?", oil.Text)
            cmd.Parameters.AddWithValue("?", ffa.Text)
            cmd.Parameters.AddWithValue("?", oilP.Text)
            cmd.Parameters.AddWithValue("?", oilR.Text)
            cmd.Parameters.AddWithValue("?", ffaR.Text)
            cmd.Parameters.AddWithValue("?", OtherLess2.Text)
            cmd.Parameters.AddWithValue("?", OtherAmt2.Text)
            cmd.Parameters.AddWithValue("?", OtherLess3.Text)
            cmd.Parameters.AddWithValue("?", OtherAmt3.Text)
            cmd.Parameters.AddWithValue("?", cNo.Text)
            cmd.ExecuteNonQuery()
            ' id stays 0 when LedgerId finds no ledger, and 0 is treated as "no ledger" in both
            ' branches.
            Dim id As Integer = 0
            ' With rd11 or rd22 checked, the posting goes to the ledger named in lna (set by
            ' toAcno or cBuy_TextChanged) with cBuy as the party; otherwise it goes to cBuy's
            ' ledger with the commodity as the party.
            If rd11.Checked = True Or rd22.Checked = True Then
                id = LedgerId(lna.Text)
                If id = 0 Then
                    MsgBox(cBuy.Text & " Invalid Ledger. Create New Ledger.")
                    ' Exit Sub inside Try still runs the Finally block, so cn is closed.
                    Exit Sub
                End If
                Try
                    ' Only the narration differs: 'Sale' for rd11 and 'Sale Journal' for rd22;
                    ' both put fAmt in the sixth value and 0 in the seventh.
                    If rd11.Checked = True Then
                        st = "insert into L" & id & " values(?,?,'Cr',?,'Sale',?,0,?)"
                    Else
                        st = "insert into L" & id & " values(?,?,'Cr',?,'Sale Journal',?,0,?)"
                    End If
                    cmd = New OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", vno.Text)
                    cmd.Parameters.AddWithValue("?", cdat.Text)
                    cmd.Parameters.AddWithValue("?", cBuy.Text)
                    cmd.Parameters.AddWithValue("?", fAmt.Text)
                    cmd.Parameters.AddWithValue("?", crem.Text)
                    r = cmd.ExecuteNonQuery
                Catch ex As Exception
                    ' An insert fails when the voucher already has a row; the row's Debit is then
                    ' replaced by fAmt, so saving again overwrites the amount rather than adding
                    ' to it.
                    st = "Update L" & id & " set Debit=? where vNo=?"
                    cmd = New OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", fAmt.Text)
                    cmd.Parameters.AddWithValue("?", vno.Text)
                    ' If no row matched vNo either, the insert's exception is rethrown to the
                    ' outer Catch, which shows it.
                    If cmd.ExecuteNonQuery() = 0 Then Throw
                End Try

            Else

                ' Without rd11 or rd22, the ledger is looked up by the buyer's name, so a buyer
                ' with no ledger stops the posting here.
                id = LedgerId(cBuy.Text)
                If id = 0 Then
                    MsgBox(cBuy.Text & " Invalid Ledger. Create New Ledger.")
                    Exit Sub
                End If

                Try
                    ' The same 'Sale Journal' row shape as above, but with the commodity in the
                    ' party column.
                    st = "insert into L" & id & " values(?,?,'Cr',?,'Sale Journal',?,0,?)"
                    cmd = New OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", vno.Text)
                    cmd.Parameters.AddWithValue("?", cdat.Text)
                    cmd.Parameters.AddWithValue("?", comm.Text)
                    cmd.Parameters.AddWithValue("?", fAmt.Text)
                    cmd.Parameters.AddWithValue("?", crem.Text)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    st = "Update L" & id & " set Debit=? where vNo=?"
                    cmd = New OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", fAmt.Text)
                    cmd.Parameters.AddWithValue("?", vno.Text)
                    If cmd.ExecuteNonQuery() = 0 Then Throw
                End Try

            End If


            MsgBox(" Successfully Ledger Saved.")
        Catch ex As Exception
            ' The full exception text is shown, including any rethrown from an inner Catch.
            MsgBox(ex.ToString)
            Exit Sub
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub toBan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toBan.Click

    End Sub

    Private Sub rd22_CheckedChanged_1(sender As Object, e As EventArgs) Handles rd22.CheckedChanged

    End Sub

    ''' <summary>
    ''' Switching to a direct sale empties and locks lna and shows the bank panels, so
    ''' toAcno_SelectedIndexChanged can fill lna with the bank ledger.
    ''' </summary>
    Private Sub rd22_Click1(sender As Object, e As EventArgs) Handles rd22.Click
        lna.Text = ""
        lna.Enabled = False

        PanelBankto.Visible = True
        PanelBnk.Visible = True
        ' This is set after lna is cleared; cBuy_TextChanged skips "Direct Sale", so lna stays
        ' empty until a bank account is chosen.
        cBuy.Text = "Direct Sale"

    End Sub

    Private Sub qt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qt.TextChanged
        Try
            ' brQ is a tenth of the quantity, so qt 50 gives brQ 5; text that isn't a number
            ' leaves brQ unchanged.
            brQ.Text = (qt.Text / 10)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub foil_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles foil.TextChanged
        ' oil is foil less 0.5 to three decimals, so foil 24.65 gives "24.150"; this in turn
        ' raises oil_TextChanged. Val reads blank or non-numeric text as 0.
        oil.Text = Format((Val(foil.Text) - 0.5), "0.000")
    End Sub

    Private Sub oil_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles oil.TextChanged
        Try
            ' The oil value is rounded to two decimals before use, so 24.154 counts as 24.15.
            Dim tVal As Single = CSng(Format(Val(oil.Text), "0.00"))
            ' With brQ 5, rat 100 and oil 24.15: 5*100*10*(24.15-23)/23 = 250, a premium; oil
            ' 21.85 gives -250, a rebate of 250.
            Dim calVal As Single = brQ.Text * rat.Text * 10 * (tVal - 23) / 23
            ' CInt rounds to the nearest whole number, with halves going to the even one.
            Dim myVal As Integer = CInt(calVal)
            ' Only one of oilP and oilR is non-zero at a time; each assignment also raises
            ' oilP_TextChanged, which recomputes net1.
            If calVal > 0 Then
                oilP.Text = myVal
                oilR.Text = 0
            ElseIf calVal < 0 Then
                oilP.Text = 0
                oilR.Text = Math.Abs(myVal)
            Else
                oilP.Text = 0
                oilR.Text = 0
            End If
            ' net1 = premium - oil rebate - FFA rebate; its TextChanged then runs netCalcu. A
            ' blank box makes CDbl fail, and the catch leaves net1 as it was.
            net1.Text = CDbl(oilP.Text) - CDbl(oilR.Text) - CDbl(ffaR.Text)
        Catch ex As Exception
        End Try
    End Sub


    Private Sub ffa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ffa.TextChanged
        Try
            Dim tVal As Single = CSng(Format(Val(ffa.Text), "0.00"))
            ' Below 4 there is no FFA rebate; at 4 or above the rebate is the excess percentage of
            ' amt.
            If tVal < 4 Then
                ffaR.Text = 0

            Else
                ' amt 50000 with FFA 5.5 gives 50000*1.5/100 = 750.
                Dim calVal As Single = amt.Text * (tVal - 4) / 100
                Dim myVal As Integer = CInt(calVal)
                ffaR.Text = myVal

            End If
            net1.Text = CDbl(oilP.Text) - CDbl(oilR.Text) - CDbl(ffaR.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub net1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles net1.Click
        ' Clicking net1 reruns both bran calculations with the current boxes, refreshing net1 and
        ' through it the item net.
        oil_TextChanged(sender, e)
        ffa_TextChanged(sender, e)
    End Sub

    Private Sub net1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles net1.TextChanged
        netCalcu()
    End Sub
    Private Sub amt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles amt.Click
        Try
            ' amt is rate times quantity to two decimals, so rat 8.5 and qt 50 give "425.00"; a
            ' non-numeric box shows the message and leaves amt as it was.
            amt.Text = Format(rat.Text * qt.Text, "0.00")
        Catch ex As Exception
            MsgBox("Wrond Data Input.")
        End Try
    End Sub

    Private Sub CGSTamt_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        netCalcu()
    End Sub
    Private Sub ttax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ttax.Click
        Try
            ' Sums the two tax amounts to two decimals; recalculating net is outside the Try, so
            ' it runs even when the sum fails.
            ttax.Text = Format(Val(CDbl(CGSTamt.Text) + 0 + CDbl(SGSTamt.Text)), "0.00")
        Catch ex As Exception
        End Try
        netCalcu()
    End Sub
    Sub netCalcu()
        Try
            ' Item net = amt + ttax + net1 + less; for 425 + 21.25 + (-12) + 21 = 455.25. Any
            ' blank or non-numeric box makes CDbl fail, and net is then left as it was.
            Dim tVal As Double = CDbl(amt.Text) + CDbl(0) + CDbl(ttax.Text) + CDbl(0) + CDbl(net1.Text) + CDbl(0) + CDbl(less.Text)
            ' CLng rounds to a whole number, halves to the even one, so 455.25 shows as "455.00"
            ' and 454.5 as "454.00".
            Dim myVal As Long = CLng(tVal)
            net.Text = Format(myVal, "0.00")

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ttax_ClientSizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ttax.ClientSizeChanged

    End Sub

    Private Sub ttax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ttax.TextChanged
        netCalcu()
    End Sub

    Private Sub net_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles net.Click
        netCalcu()
    End Sub

    Private Sub net_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles net.TextChanged

    End Sub
    Sub finalAmt()

        Try
            ' Memo total = totB plus the three other charge amounts, to two decimals; totB 455
            ' with charges 10, blank and blank gives "465.00". Val makes blank charges 0, but a
            ' non-numeric totB makes the sum fail and fAmt keeps its old text.
            fAmt.Text = Format((totB.Text + CDbl(0) + Val(OtherAmt1.Text) + Val(OtherAmt2.Text) + Val(OtherAmt3.Text)), "0.00")
        Catch ex As Exception
        End Try

    End Sub
    Private Sub less_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles less.Leave
        netCalcu()
    End Sub

    Private Sub less_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles less.TextChanged

    End Sub

    Private Sub fAmt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fAmt.Click
        finalAmt()
    End Sub

    Private Sub fAmt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fAmt.TextChanged

    End Sub

    Private Sub CGSTrat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGSTrat.TextChanged

    End Sub

    Private Sub amt_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles amt.Leave
        Try
            ' Each tax amount and the tax total are in separate Try blocks, so a bad rate in one
            ' box still lets the others be worked out before net is recalculated.
            Dim imp As Double = CDbl(amt.Text) * CDbl(CGSTrat.Text) / 100
            CGSTamt.Text = imp
        Catch ex As Exception
        End Try
        Try
            Dim imp As Double = CDbl(amt.Text) * CDbl(SGSTrat.Text) / 100
            SGSTamt.Text = imp
        Catch ex As Exception
        End Try
        Try
            ttax.Text = Format(Val(CDbl(CGSTamt.Text) + 0 + CDbl(SGSTamt.Text)), "0.00")
        Catch ex As Exception
        End Try
        netCalcu()

    End Sub

    Private Sub CGSTrat_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGSTamt.Click, CGSTrat.Leave
        Try
            Dim imp As Double = CDbl(amt.Text) * CDbl(CGSTrat.Text) / 100
            ' The CGST amount is amt times the rate percentage, to two decimals: 425 at 2.5 gives
            ' "10.63".
            CGSTamt.Text = Format(imp, "0.00")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SGSTrat_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SGSTamt.Click, SGSTrat.Leave
        Try
            Dim imp As Double = CDbl(amt.Text) * CDbl(SGSTrat.Text) / 100
            SGSTamt.Text = Format(imp, "0.00")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CGSTamt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGSTamt.TextChanged, SGSTamt.TextChanged
        Try
            ' Unlike ttax_Click this total is not formatted; the new ttax text then runs netCalcu
            ' through ttax_TextChanged.
            ttax.Text = CDbl(CGSTamt.Text) + CDbl(0) + CDbl(SGSTamt.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub amt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles amt.TextChanged

    End Sub

    Private Sub dg1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellDoubleClick
        Try
            ' The header (RowIndex -1) and the grid's last row are refused.
            If e.RowIndex < 0 Or e.RowIndex = dg1.RowCount - 1 Then
                MsgBox("Selection is wrong. Double click on cell")
            Else
                ' The cell positions follow the SaleItem column order that bsave_1 writes; cells
                ' 13 and 14 are not read back into boxes here.
                cNo.Text = CStr(dg1.Rows(e.RowIndex).Cells(0).Value.ToString)
                comm.Text = CStr(dg1.Rows(e.RowIndex).Cells(1).Value.ToString)
                bag.Text = CStr(dg1.Rows(e.RowIndex).Cells(2).Value.ToString)
                ckg.Text = CStr(dg1.Rows(e.RowIndex).Cells(3).Value.ToString)
                qt.Text = CStr(dg1.Rows(e.RowIndex).Cells(4).Value.ToString)
                rat.Text = CStr(dg1.Rows(e.RowIndex).Cells(5).Value.ToString)
                amt.Text = CStr(dg1.Rows(e.RowIndex).Cells(6).Value.ToString)
                CGSTrat.Text = CStr(dg1.Rows(e.RowIndex).Cells(7).Value.ToString)
                lessRat.Text = CStr(dg1.Rows(e.RowIndex).Cells(8).Value.ToString)
                CGSTamt.Text = CStr(dg1.Rows(e.RowIndex).Cells(9).Value.ToString)
                less.Text = CStr(dg1.Rows(e.RowIndex).Cells(10).Value.ToString)
                net.Text = CStr(dg1.Rows(e.RowIndex).Cells(11).Value.ToString)
                uni.Text = CStr(dg1.Rows(e.RowIndex).Cells(12).Value.ToString)
                hsn.Text = CStr(dg1.Rows(e.RowIndex).Cells(15).Value.ToString)

            End If
        Catch ex As Exception
            MsgBox("Check Selection." & ex.ToString)
        End Try
    End Sub

    Private Sub oilP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles oilP.Click

    End Sub

    Private Sub oilP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ffaR.TextChanged, oilR.TextChanged, oilP.TextChanged
        Try
            ' Shared by all three bran boxes, so a change to any of them refreshes net1 and,
            ' through net1_TextChanged, the item net.
            net1.Text = CDbl(oilP.Text) - CDbl(oilR.Text) - CDbl(ffaR.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub toBan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toBan.SelectedIndexChanged
        Try
            ' Lists the account numbers (column 5) of every BankMaster row with the chosen bank
            ' name; an exception of any kind shows the opening-balance message.
            st = "select * from BankMaster where BName=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", toBan.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                ' The account list is cleared only when rows were found, so an unknown bank name
                ' leaves the previous accounts listed.
                toAcno.Items.Clear()
                For id = 0 To r - 1
                    toAcno.Items.Add(ds1.Tables("cha").Rows(id).Item(5))
                Next
            Else
                MsgBox("Wrong Bank Name.")
            End If
        Catch ex As Exception
            MsgBox("Opening Balance not set.")
        End Try
    End Sub

    Private Sub toAcno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toAcno.SelectedIndexChanged


        ' Bank name and account number together pick one BankMaster row; only the first match is
        ' used.
        Dim sql As String = "select * from BankMaster where BName=? and AcNo=?"
        adp = New OleDbDataAdapter(sql, cn)
        adp.SelectCommand.Parameters.AddWithValue("?", toBan.Text)
        adp.SelectCommand.Parameters.AddWithValue("?", toAcno.Text)
        Dim dsx As New DataSet
        r = adp.Fill(dsx, "cha")
        If r = 0 Then
            MsgBox("Bnak Data Not Valid.")
        Else
            idno.Text = dsx.Tables("cha").Rows(0).Item(0).ToString
            ' Column 2 holds the account type; "OD" and "C/A" each set a radio button and a ledger
            ' name such as "BankName-OD, 12345".
            If dsx.Tables("cha").Rows(0).Item(2).ToString = "OD" Then
                rd1.Checked = True

                lna.Text = toBan.Text & "-OD, " & toAcno.Text
            ElseIf dsx.Tables("cha").Rows(0).Item(2).ToString = "C/A" Then
                rd2.Checked = True

                lna.Text = toBan.Text & "-C/A, " & toAcno.Text
            Else
                MsgBox("A/C Type Not Given.")
            End If
            ' This runs even when the type was neither, so the balance is then worked out for
            ' whatever lna already held.
            calBalance(lna.Text)
        End If
    End Sub
    Sub calBalance(ByVal le As String)
        Try
            ' Works out the ledger's balance up to the memo date and the balance after this memo,
            ' into toBal and bal.
            Dim id As Integer = LedgerId(le)
            If id = 0 Then
                MsgBox("Invalid Ledger.")
                Exit Sub
            End If
            ' Both opening figures come from the Ledger row by name and are 0 when the name is not
            ' found.
            Dim od As Double = LedgerOpenDebit(le)
            Dim oc As Double = LedgerOpenCredit(le)
            ' Dates are stored as text and compared through cdate, so only rows dated on or before
            ' cdat count.
            st = "select * from L" & id & " where cdate(VDate) <= cdate(?)  order by cdate(VDate)"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", cdat.Text)
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")

            ' Position 5 holds the amount finalS writes as Debit and position 6 the one bsave_1
            ' writes as Credit.
            For i = 0 To r - 1
                od = od + Val(ds.Tables("cha").Rows(i).Item(5).ToString)
                oc = oc + Val(ds.Tables("cha").Rows(i).Item(6).ToString)
            Next


            ' Opening debit 1000 and credit 0, plus rows totalling debit 500 and credit 200, give
            ' toBal 1300.
            toBal.Text = od - oc


            ' The memo's final amount is added on top: toBal 1300 with fAmt 465 gives bal 1765.
            bal.Text = Val(toBal.Text) + Val(fAmt.Text)


        Catch ex As Exception
            MsgBox("Error." & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the opening debit (column 8) of the first Ledger row with this name, or 0 when none
    ''' matches.
    ''' </summary>
    Function LedgerOpenDebit(ByVal ln As String) As Double
        Try
            st = "select * from Ledger  where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", ln)
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            If r <> 0 Then
                Return Val(ds.Tables("cha").Rows(0).Item(8).ToString)
            Else
                Return 0
            End If
        Catch ex As Exception
            ' After the message the function ends without a Return, so the caller gets 0.
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Same lookup as LedgerOpenDebit, but reads the opening credit from column 9.
    ''' </summary>
    Function LedgerOpenCredit(ByVal ln As String) As Double
        Try
            st = "select * from Ledger  where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", ln)
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            If r <> 0 Then
                Return Val(ds.Tables("cha").Rows(0).Item(9).ToString)
            Else
                Return 0
            End If
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function

    Private Sub bal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bal.Click
        ' The same balance formula as calBalance, without re-querying the ledger rows.
        bal.Text = Val(toBal.Text) + Val(fAmt.Text)
    End Sub

    Private Sub bal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bal.TextChanged

    End Sub

    Private Sub idno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles idno.SelectedIndexChanged

    End Sub

    Private Sub OtherAmt_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherAmt1.Leave, OtherAmt2.Leave, OtherAmt3.Leave
        ' Leaving any of the three charge amounts recalculates the memo total.
        finalAmt()
    End Sub

    Private Sub OtherAmt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherAmt1.TextChanged, OtherAmt2.TextChanged, OtherAmt3.TextChanged

    End Sub

    ''' <summary>
    ''' Offers every distinct charge name used before on a sale: OtherLess1 lists OtherCharge,
    ''' OtherLess2 OtherCharge2 and OtherLess3 OtherCharge3.
    ''' </summary>
    Private Sub OtherLess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherLess1.Click, OtherLess2.Click, OtherLess3.Click
        Try
            Dim ol As ComboBox = sender
            ' The column is chosen by comparing the sender with the combos; a sender other than
            ' OtherLess1 or OtherLess2 gets OtherCharge3.
            st = "select distinct " & If(ol Is OtherLess1, "OtherCharge", If(ol Is OtherLess2, "OtherCharge2", "OtherCharge3")) & " from SaleMaster order by 1"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            ' Items are cleared only after Fill succeeds, so a failed query leaves the old list in
            ' place.
            ol.Items.Clear()
            For i As Integer = 0 To r - 1
                ol.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OtherLess_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherLess1.SelectedIndexChanged, OtherLess2.SelectedIndexChanged, OtherLess3.SelectedIndexChanged

    End Sub

    Private Sub lessRat_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lessRat.Leave
        Try
            ' A Long, so the less amount is a whole number: 425 at 5% gives 21.
            Dim x As Long = CDbl(amt.Text) * CDbl(lessRat.Text) / 100
            less.Text = x
        Catch ex As Exception

        End Try
    End Sub

    Private Sub lessRat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lessRat.TextChanged

    End Sub

    Private Sub totB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles totB.TextChanged
        ' The memo total follows totB, however totB is filled.
        finalAmt()
    End Sub

    Private Sub cBuy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBuy.TextChanged
        ' A credit sale posts to the buyer's own ledger; a direct sale keeps the cash or bank one.
        If cBuy.Text <> "Direct Sale" Then
            lna.Text = cBuy.Text
        End If
    End Sub

    Private Sub bNam_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bNam.SelectedIndexChanged
        Try
            st = "select * from SaleMaster where Buyer=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", bNam.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            ' The address comes from the first memo found for this buyer (column 3, BuyerAddress).
            If r <> 0 Then
                cAdd.Text = ds1.Tables("cha").Rows(0).Item(3).ToString
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub ratG_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ratG.Leave
        ' Setting Text does not raise Leave, so rat's Leave handler is called directly to carry
        ' the new rate on.
        rat.Text = ratG.Text
        rat_Leave(sender, e)
    End Sub

    Private Sub ratG_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ratG.TextChanged

    End Sub

    Private Sub UpdateBran_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateBran.Click
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' The bran columns of finalS, written alone.
            st = "update SaleMaster set Oil=?,FFA=?,OilPrem=?,OilRebate=?,FFARebate=? where Challan=?"
            cmd = New OleDbCommand(st, cn)
            ' The array order is the parameter order, so it must match the placeholders in st,
            ' with Challan last.
            For Each v As String In {oil.Text, ffa.Text, oilP.Text, oilR.Text, ffaR.Text, cNo.Text}
                cmd.Parameters.AddWithValue("?", v)
            Next
            cmd.ExecuteNonQuery()
            MsgBox(" Successfully Bran Updated.")
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Saves the item (SaleItem, in the column order showItem reads), takes its quantity off the
    ''' commodity's stock and credits the sale to the commodity's ledger under the memo's voucher.
    ''' Delete Item and Delete Memo undo each step.
    ''' </summary>
    Private Sub bsave_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bsave_1.Click
        ' All three are needed: the memo number, the commodity (used for the stock change and the
        ' ledger) and the quantity.
        If cNo.Text = "" Or comm.Text = "" Or qt.Text = "" Then
            MsgBox(" Empty Data.")
            Exit Sub
        End If
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            st = "insert into SaleItem values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            cmd = New OleDbCommand(st, cn)
            ' Sixteen values for sixteen placeholders, in the same order dg1_CellDoubleClick reads
            ' back by cell position.
            For Each v As String In {cNo.Text, comm.Text, bag.Text, ckg.Text, qt.Text, rat.Text, amt.Text, CGSTrat.Text, lessRat.Text, CGSTamt.Text, less.Text, net.Text, uni.Text, SGSTrat.Text, SGSTamt.Text, hsn.Text}
                cmd.Parameters.AddWithValue("?", v)
            Next
            cmd.ExecuteNonQuery()
            ' The stock change uses the quantity text as typed.
            RiceSale("save", comm.Text, qt.Text)
            Dim id As Integer = LedgerId(comm.Text)
            If id = 0 Then
                MsgBox(comm.Text & " Invalid Ledger. Create New Ledger.")
                Exit Sub
            End If
            Try
                ' The row is marked 'Dr' with 0 in the sixth value and the item net in the
                ' seventh, the position the update below adds to as Credit.
                st = "insert into L" & id & " values(?,?,'Dr',?,'Sale',0,?,?)"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vno.Text)
                cmd.Parameters.AddWithValue("?", cdat.Text)
                cmd.Parameters.AddWithValue("?", lna.Text)
                cmd.Parameters.AddWithValue("?", net.Text)
                cmd.Parameters.AddWithValue("?", crem.Text)
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                ' vNo is the key of the ledger table: a second item of the same commodity adds to
                ' the memo's row.
                st = "update L" & id & " set Credit=Credit+? where vNo=?"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", net.Text)
                cmd.Parameters.AddWithValue("?", vno.Text)
                cmd.ExecuteNonQuery()
            End Try
            ' Reloads the memo's items so the list reflects what was just saved.
            showItem("select * from SaleItem where Challan=?", cNo.Text)
        Catch ex As Exception
            MsgBox("Improper Data." & Environment.NewLine & ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Undoes bsave_1 for the item last double-clicked in the list (or, when none was, the last
    ''' item showItem put in the boxes).
    ''' </summary>
    Private Sub delete_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete_item.Click
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' Every SaleItem row of this commodity on the memo is removed, not only one line.
            st = "delete from SaleItem where Challan=? and Commodity=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", cNo.Text)
            cmd.Parameters.AddWithValue("?", comm.Text)
            ' When nothing was deleted, the stock and ledger are left untouched.
            If cmd.ExecuteNonQuery() = 0 Then
                MsgBox(" Item Not Found.")
                Exit Sub
            End If
            ' Stock is restored by the quantity now in the qt box.
            RiceSale("delete", comm.Text, qt.Text)
            ' The whole ledger row for the voucher goes, and that row holds the summed credit of
            ' every item of this commodity on the memo.
            st = "delete from L" & LedgerId(comm.Text) & " where vNo=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.ExecuteNonQuery()
            showItem("select * from SaleItem where Challan=?", cNo.Text)
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' RepotPRINT runs stPrint as it stands, so the memo (cNo) and the period (dp1 to dp2) to print
    ''' are kept in the scratch table SalePrintKey, which stPrint joins.
    ''' </summary>
    Sub SalePrint(ByVal ty As String, ByVal byChallan As Boolean)
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' Clearing first leaves exactly one key row, so the join in stPrint returns each memo
            ' row once.
            st = "delete from SalePrintKey"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            st = "insert into SalePrintKey values(?,?,?)"
            cmd = New OleDbCommand(st, cn)
            ' Val makes the memo number numeric for the key's Challan column; a blank cNo stores
            ' 0.
            cmd.Parameters.AddWithValue("?", Val(cNo.Text))
            cmd.Parameters.AddWithValue("?", dp1.Text)
            cmd.Parameters.AddWithValue("?", dp2.Text)
            cmd.ExecuteNonQuery()
            ' The key row is written and the connection closed before the report opens and runs
            ' its query.
            cn.Close()
            st = "select mm.*,ii.* from SaleMaster mm,SaleItem ii,SalePrintKey k where mm.Challan=ii.Challan and "
            If byChallan Then
                ' Printing by memo joins on the key's Challan; the date range in the key is then
                ' unused.
                st = st & "mm.Challan=k.Challan"
            Else
                ' Printing by period ignores the key's Challan and orders by date, then memo
                ' number.
                st = st & "cdate(mm.Challan_Date) between cdate(k.FromDate) and cdate(k.ToDate) order by cdate(mm.Challan_Date),mm.Challan"
            End If
            ' [Type] and stPrint are form-level fields set just before RepotPRINT is created.
            [Type] = ty
            stPrint = st
            Dim rp As New RepotPRINT
            rp.Show()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub BillSumm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BillSumm.Click
        ' The bill summary covers every memo dated from dp1 to dp2; the three bill buttons below
        ' print only memo cNo.
        SalePrint("BillSumm", False)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        SalePrint("bill", True)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        SalePrint("billDup", True)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        SalePrint("BillDetail", True)
    End Sub

    ''' <summary>
    ''' Prints the saved memo as text: header, items, bran values, other charges and the net amount
    ''' in words. The whole memo is shown first and printed only when confirmed (pFlag 1).
    ''' </summary>
    Private Sub print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print.Click
        ' u, t and teen hold the word parts nct uses for the amount in words.
        u = {"", " One", " Two", " Three", " Four", " Five", " Six", " Seven", " Eight", " Nine"}
        t = {"", " Ten", " Twenty", " Thirty", " Fourty", " Fifty", " Sixty", " Seventy", " Eighty", " Ninety"}
        teen = {"", " Eleven", " Twelve", " Thirteen", " Fourteen", " Fifteen", " Sixteen", " Seventeen", " Eighteen", " Nineteen"}
        Dim line As String = "----------------------------------------^--" & Environment.NewLine
        Try
            st = "select * from SaleMaster where Challan=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", cNo.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r = 0 Then
                MsgBox("Id for Print Not Created.")
                Exit Sub
            End If
            Dim m As DataRow = ds1.Tables("cha").Rows(0)
            oi = m.Item(12).ToString : ff = m.Item(13).ToString
            oiP = m.Item(14).ToString : oiR = m.Item(15).ToString : ffR = m.Item(16).ToString
            OthChar1 = m.Item(9).ToString : OthAmt1 = m.Item(7).ToString
            OthChar2 = m.Item(17).ToString : OthAmt2 = m.Item(18).ToString
            OthChar3 = m.Item(19).ToString : OthAmt3 = m.Item(20).ToString
            ' w is cleared first because nct leaves its words in w, which is read back just below.
            w = ""
            ' Int drops the paise, so a net amount of 465.75 is written out as four hundred
            ' sixty-five.
            nct(Int(Val(m.Item(8).ToString)))
            printAmt = w & " Only."

            ' Header, centred in 40 columns as the gate pass is.
            TextToPrint = New String(" "c, 16) & "SALE MEMO" & Environment.NewLine & line
            TextToPrint = TextToPrint & "GREENFIELD FARM SUPPLIES" & Environment.NewLine & "Riverside Market, Eastvale" & Environment.NewLine & line
            TextToPrint = TextToPrint & "Memo No: " & m.Item(0).ToString & ",    Date: " & m.Item(1).ToString & Environment.NewLine
            TextToPrint = TextToPrint & "Buyer  : " & m.Item(2).ToString & Environment.NewLine & "Address: " & m.Item(3).ToString & Environment.NewLine
            TextToPrint = TextToPrint & "Vehicle: " & m.Item(4).ToString & Environment.NewLine & "Remark : " & m.Item(5).ToString & Environment.NewLine & line
            ' Columns are 18 left-aligned and 8, 8 and 10 right-aligned, so each item line is 47
            ' characters wide.
            forma = "{0,-18} {1,8} {2,8} {3,10}"
            TextToPrint = TextToPrint & String.Format(forma, "Commodity", "Qty", "Rate", "Net") & Environment.NewLine & line

            ' Items
            st = "select * from SaleItem where Challan=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", cNo.Text)
            ds1 = New DataSet
            ' count is the number of item rows; it appears in the footer as No.of Items.
            count = adp.Fill(ds1, "cha")
            totamt = 0
            For Each it As DataRow In ds1.Tables("cha").Rows
                TextToPrint = TextToPrint & String.Format(forma, it.Item(1), it.Item(4) & " " & it.Item(12), it.Item(5), Format(Val(it.Item(11).ToString), "0.00")) & Environment.NewLine
                TextToPrint = TextToPrint & "   GST: " & Format(Val(it.Item(9).ToString) + Val(it.Item(14).ToString), "0.00") & ",  Less: " & it.Item(10).ToString & Environment.NewLine
                ' totamt adds up the quantities (column 4), not the amounts, and prints as Total
                ' Qty.
                totamt = totamt + Val(it.Item(4).ToString)
            Next
            TextToPrint = TextToPrint & line

            ' Bran values and the other charges that are set.
            If Val(oi) <> 0 Or Val(ff) <> 0 Then
                TextToPrint = TextToPrint & "Oil %: " & oi & ",  Premium: " & oiP & ",  Rebate: " & oiR & Environment.NewLine
                TextToPrint = TextToPrint & "FFA %: " & ff & ",  Rebate: " & ffR & Environment.NewLine
            End If
            forma2 = "{0,-30} {1,10}"
            ' A charge line is printed only when its amount is non-zero; blank amounts count as 0.
            If Val(OthAmt1) <> 0 Then TextToPrint = TextToPrint & String.Format(forma2, OthChar1, OthAmt1) & Environment.NewLine
            If Val(OthAmt2) <> 0 Then TextToPrint = TextToPrint & String.Format(forma2, OthChar2, OthAmt2) & Environment.NewLine
            If Val(OthAmt3) <> 0 Then TextToPrint = TextToPrint & String.Format(forma2, OthChar3, OthAmt3) & Environment.NewLine

            ' Footer
            TextToPrint = TextToPrint & "No.of Items=" & count & ",  Total Qty=" & totamt & Environment.NewLine
            forma3 = "{0,-30} {1,10}"
            TextToPrint = TextToPrint & String.Format(forma3, "NET AMOUNT", Format(Val(m.Item(8).ToString), "0.00")) & Environment.NewLine
            TextToPrint = TextToPrint & "Rs." & printAmt & Environment.NewLine & line & Environment.NewLine & Environment.NewLine
            TextToPrint = TextToPrint & "Signature".PadRight(35) & "Manager".PadRight(35) & Environment.NewLine

            ' The preview is the exact text to be printed; choosing No leaves pFlag 0 and nothing
            ' is sent to the printer.
            If MessageBox.Show(TextToPrint + Environment.NewLine + " Confirm Print Memo?", "Print", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
                pFlag = 0
            Else
                pFlag = 1
            End If
            If pFlag = 1 Then
                ' The printer is picked by a fixed name, so the Print call fails into the Catch on
                ' a machine without that printer.
                PrintDocument1.PrinterSettings.PrinterName = "RP3150 STAR(U) 1"
                ' StandardPrintController prints without the progress dialog.
                PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController
                PrintDocument1.Print()
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Offset into TextToPrint where the next page starts; reset to 0 after the last page.
    ''' </summary>
    Private m_nPrintingIndex As Integer

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
            ' A fixed-pitch font keeps the space-padded lines aligned. The page takes as many
            ' whole lines as fit inside its margins.
            Dim printFont As New Font("Courier New", 8, FontStyle.Bold)
            Dim fmt As New StringFormat(StringFormatFlags.LineLimit)
            Dim area As RectangleF = e.MarginBounds
            Dim charsFitted As Integer
            Dim linesFilled As Integer
            ' Mid counts from 1 and Substring from 0, hence the +1 there; with 3000 characters and
            ' 1800 fitting, the next page starts at offset 1800.
            e.Graphics.MeasureString(Mid(TextToPrint, m_nPrintingIndex + 1), printFont, area.Size, fmt, charsFitted, linesFilled)
            e.Graphics.DrawString(TextToPrint.Substring(m_nPrintingIndex, charsFitted), printFont, Brushes.Black, area, fmt)
            printFont.Dispose()
            fmt.Dispose()
            m_nPrintingIndex += charsFitted
            ' Text left over goes on another page, which starts where this one stopped.
            If m_nPrintingIndex < TextToPrint.Length Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                m_nPrintingIndex = 0
            End If
        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try
    End Sub
End Class
