Imports System.Data.OleDb

Partial Public Class SaleOthers
    Inherits System.Windows.Forms.Form

    Private Sub updat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updat.Click
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' Saves header fields only; amounts are written by finalS. Both write OtherCharge, so
            ' whichever save runs last keeps its value.
            st = "update SaleMaster  set Challan_Date=?,Buyer=?,BuyerAddress=?,OtherCharge=?,Vehicle=?,Remark=? where Challan=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", cdat.Text)
            cmd.Parameters.AddWithValue("?", bNam.Text)
            cmd.Parameters.AddWithValue("?", cAdd.Text)
            cmd.Parameters.AddWithValue("?", aadh.Text)
            cmd.Parameters.AddWithValue("?", tno.Text)
            cmd.Parameters.AddWithValue("?", crem.Text)
            cmd.Parameters.AddWithValue("?", cNo.Text)
            cmd.ExecuteNonQuery()
            pur_gb1.Visible = True
            MsgBox(" Successfully Commodity Updated.")

        Catch ex As Exception
            MsgBox("Wrond Data Input.")
        Finally
            cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Saves the final amounts to SaleMaster, then posts fAmt to the ledger table named "L" plus
    ''' the ledger id. The SaleMaster update commits before the ledger lookup, so an unknown ledger
    ''' still leaves the master row changed.
    ''' </summary>
    Private Sub finalS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles finalS.Click
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' OleDb binds "?" placeholders by position only, so the AddWithValue calls below must
            ' stay in the same order as the columns in this statement.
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
            Dim id As Integer = 0
            ' Both options post to the ledger named in lna, which choosing a bank account fills.
            ' Otherwise the buyer's ledger in cBuy is used, with comm as the party text.
            If rd11.Checked = True Or rd22.Checked = True Then
                id = LedgerId(lna.Text)
                If id = 0 Then
                    MsgBox(cBuy.Text & " Invalid Ledger. Create New Ledger.")
                    Exit Sub
                End If
                Try
                    If rd11.Checked = True Then
                        ' There is no column list, so the value order must match the column order
                        ' of the L table.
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
                    st = "Update L" & id & " set Debit=? where vNo=?"
                    cmd = New OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", fAmt.Text)
                    cmd.Parameters.AddWithValue("?", vno.Text)
                    cmd.ExecuteNonQuery()
                End Try

            Else

                id = LedgerId(cBuy.Text)
                If id = 0 Then
                    MsgBox(cBuy.Text & " Invalid Ledger. Create New Ledger.")
                    Exit Sub
                End If

                Try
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
                    cmd.ExecuteNonQuery()
                End Try

            End If


            MsgBox(" Successfully Ledger Saved.")
        Catch ex As Exception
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

    Private Sub rd22_Click1(sender As Object, e As EventArgs) Handles rd22.Click
        ' lna is cleared and locked; choosing an account in toBan and toAcno fills it again.
        lna.Text = ""
        lna.Enabled = False

        PanelBankto.Visible = True
        PanelBnk.Visible = True
        cBuy.Text = "Direct Sale"

    End Sub

    Private Sub qt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qt.TextChanged
        Try
            ' brQ is a tenth of qt, e.g. qt 50 gives 5. A non-numeric qt throws and brQ keeps its
            ' old value.
            brQ.Text = (qt.Text / 10)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub foil_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles foil.TextChanged
        ' oil is foil less 0.5, shown to three places, e.g. 24.000 gives 23.500. Val reads a blank
        ' or text as 0.
        oil.Text = Format((Val(foil.Text) - 0.5), "0.000")
    End Sub

    Private Sub oil_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles oil.TextChanged
        Try
            Dim tVal As Single = CSng(Format(Val(oil.Text), "0.00"))
            ' Because brQ is qt/10, this equals qt * rat * (tVal - 23) / 23. Example: qt 50, rat
            ' 2000 and oil 24.50 give 6521.7, a premium of 6522. Oil 21.85 gives -5000, a rebate
            ' of 5000.
            Dim calVal As Single = brQ.Text * rat.Text * 10 * (tVal - 23) / 23
            ' CInt rounds halves to the even integer, so 2.5 becomes 2.
            Dim myVal As Integer = CInt(calVal)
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
            ' Only one of oilP and oilR is nonzero; the FFA rebate is always subtracted.
            net1.Text = CDbl(oilP.Text) - CDbl(oilR.Text) - CDbl(ffaR.Text)
        Catch ex As Exception
        End Try
    End Sub


    Private Sub ffa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ffa.TextChanged
        Try
            Dim tVal As Single = CSng(Format(Val(ffa.Text), "0.00"))
            ' Up to 4 there is no rebate. Above it each point costs 1% of amt, e.g. amt 100000 at
            ' ffa 5.50 gives 1500.
            If tVal < 4 Then
                ffaR.Text = 0

            Else
                Dim calVal As Single = amt.Text * (tVal - 4) / 100
                Dim myVal As Integer = CInt(calVal)
                ffaR.Text = myVal

            End If
            net1.Text = CDbl(oilP.Text) - CDbl(oilR.Text) - CDbl(ffaR.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub net1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles net1.Click
        ' Reruns both rules so net1 reflects the current qt, rat and amt, which editing those
        ' fields alone does not do.
        oil_TextChanged(sender, e)
        ffa_TextChanged(sender, e)
    End Sub

    Private Sub net1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles net1.TextChanged
        netCalcu()
    End Sub
    Private Sub amt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles amt.Click
        Try
            amt.Text = Format(rat.Text * qt.Text, "0.00")
        Catch ex As Exception
            MsgBox("Wrond Data Input.")
        End Try
    End Sub

    Private Sub CGSTamt_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        netCalcu()
    End Sub
    Private Sub ttax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ttax.Click
        ttax.Text = Format(Val(CDbl(CGSTamt.Text) + 0 + CDbl(SGSTamt.Text)), "0.00")
        netCalcu()
    End Sub
    Sub netCalcu()
        Try
            ' Sums amount, tax, the net1 adjustment and less, with less added with its own sign.
            ' The total is rounded to a whole number and shown with .00, e.g. 100000 + 5000 + 5022
            ' + 0 = 110022.00. A blank field makes CDbl throw and net keeps its old value.
            Dim tVal As Double = CDbl(amt.Text) + CDbl(0) + CDbl(ttax.Text) + CDbl(0) + CDbl(net1.Text) + CDbl(0) + CDbl(less.Text)
            ' CLng also rounds halves to even.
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
            ' totB is a string that VB converts for the addition, so a blank totB throws and fAmt
            ' keeps its old value. Blank other amounts count as 0 through Val.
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

    Private Sub CGSTrat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub amt_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles amt.Leave
        Try
            Dim imp As Double = CDbl(amt.Text) * CDbl(CGSTrat.Text) / 100
            CGSTamt.Text = imp
        Catch ex As Exception
        End Try
        ' Each tax has its own Try, so a bad CGST rate does not stop SGST.
        Try
            Dim imp As Double = CDbl(amt.Text) * CDbl(SGSTrat.Text) / 100
            SGSTamt.Text = imp
        Catch ex As Exception
        End Try
        ttax.Text = Format(Val(CDbl(CGSTamt.Text) + 0 + CDbl(SGSTamt.Text)), "0.00")
        netCalcu()

    End Sub

    Private Sub CGSTrat_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGSTamt.Click, CGSTrat.Leave
        Try
            Dim imp As Double = CDbl(amt.Text) * CDbl(CGSTrat.Text) / 100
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
            ' This handles both tax boxes. Setting ttax then runs netCalcu through
            ' ttax_TextChanged.
            ttax.Text = CDbl(CGSTamt.Text) + CDbl(0) + CDbl(SGSTamt.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub amt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles amt.TextChanged

    End Sub

    Private Sub dg1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellDoubleClick
        Try
            ' A negative index is a header click. The last row is refused as well.
            If e.RowIndex < 0 Or e.RowIndex = dg1.RowCount - 1 Then
                MsgBox("Selection is wrong. Double click on cell")
            Else
                ' An empty cell has a null Value, so ToString throws and the catch below reports
                ' it. Cells 13 and 14 are not read.
                cNo.Text = CStr(dg1.Rows(e.RowIndex).Cells(0).Value.ToString)
                comm.Text = CStr(dg1.Rows(e.RowIndex).Cells(1).Value.ToString)
                bag.Text = CStr(dg1.Rows(e.RowIndex).Cells(2).Value.ToString)
                ckg.Text = CStr(dg1.Rows(e.RowIndex).Cells(3).Value.ToString)
                qt.Text = CStr(dg1.Rows(e.RowIndex).Cells(4).Value.ToString)
                rat.Text = CStr(dg1.Rows(e.RowIndex).Cells(5).Value.ToString)
                amt.Text = CStr(dg1.Rows(e.RowIndex).Cells(6).Value.ToString)
                CGSTrat.Text = CStr(dg1.Rows(e.RowIndex).Cells(7).Value.ToString)
                lessRat.Text = CStr(dg1.Rows(e.RowIndex).Cells(8).Value.ToString)
                ' Setting CGSTamt recomputes ttax, and through it net, via the TextChanged
                ' handlers.
                CGSTamt.Text = CStr(dg1.Rows(e.RowIndex).Cells(9).Value.ToString)
                less.Text = CStr(dg1.Rows(e.RowIndex).Cells(10).Value.ToString)
                ' This is assigned after CGSTamt and less so the stored net replaces the value
                ' those handlers just calculated.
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
            ' This runs on each of the three fields. While they are set one by one, a blank field
            ' throws and net1 holds the last good value.
            net1.Text = CDbl(oilP.Text) - CDbl(oilR.Text) - CDbl(ffaR.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub toBan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toBan.SelectedIndexChanged
        Try
            st = "select * from BankMaster where BName=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", toBan.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                toAcno.Items.Clear()
                ' Lists column 5 of every BankMaster row with this bank name. When none match, the
                ' earlier list is kept.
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
            ' Column 2 holds the account type. The name built here goes to LedgerId in calBalance
            ' and, through lna, to finalS. An unknown type leaves lna unchanged, but calBalance
            ' still runs on it.
            If dsx.Tables("cha").Rows(0).Item(2).ToString = "OD" Then
                rd1.Checked = True

                lna.Text = toBan.Text & "-OD, " & toAcno.Text
            ElseIf dsx.Tables("cha").Rows(0).Item(2).ToString = "C/A" Then
                rd2.Checked = True

                lna.Text = toBan.Text & "-C/A, " & toAcno.Text
            Else
                MsgBox("A/C Type Not Given.")
            End If
            calBalance(lna.Text)
        End If
    End Sub
    ''' <summary>
    ''' Gives the balance as of the challan date: opening debit minus opening credit, plus column 5
    ''' minus column 6 of every L row dated on or before cdat. bal then adds this sale's fAmt, e.g.
    ''' a balance of 20000 and fAmt 110022 give 130022.
    ''' </summary>
    Sub calBalance(ByVal le As String)
        Try
            Dim id As Integer = LedgerId(le)
            If id = 0 Then
                MsgBox("Invalid Ledger.")
                Exit Sub
            End If
            Dim od As Double = LedgerOpenDebit(le)
            Dim oc As Double = LedgerOpenCredit(le)
            ' Both sides go through cdate so rows compare as dates, not text.
            st = "select * from L" & id & " where cdate(VDate) <= cdate(?)  order by cdate(VDate)"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", cdat.Text)
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")

            For i = 0 To r - 1
                od = od + Val(ds.Tables("cha").Rows(i).Item(5).ToString)
                oc = oc + Val(ds.Tables("cha").Rows(i).Item(6).ToString)
            Next


            toBal.Text = od - oc


            bal.Text = Val(toBal.Text) + Val(fAmt.Text)


        Catch ex As Exception
            MsgBox("Error." & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads column 8 of the first Ledger row with this name; no row gives 0. On an error the
    ''' message shows and the function ends without Return, giving the Double default 0.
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
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Same as LedgerOpenDebit, but reads column 9.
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
        bal.Text = Val(toBal.Text) + Val(fAmt.Text)
    End Sub

    Private Sub bal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bal.TextChanged

    End Sub

    Private Sub idno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles idno.SelectedIndexChanged

    End Sub
End Class
