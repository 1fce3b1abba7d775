' Records a payment voucher from a Windows form into an OLE DB database, posting each payment as a
' credit and debit pair into per-ledger tables named L plus the ledger id. Combo boxes are filled
' from the Ledger and BankMaster tables. Picking a ledger or bank fills dependent fields such as
' the group, address, account numbers and, for loans, the amount. save_Click checks the form,
' writes the voucher through VoucherSave, adds a detail row for the visible panel and a BankItem
' row for the bank mode, then posts both sides and redisplays the under-ledger through
' dispVoucher. All methods share the class-level st, adp, ds1, r and cmd fields and the connection
' cn, so each call overwrites what the previous one left there.
Imports System.Data.OleDb
Partial Public Class CommonExp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads index 9 of the named ledger's first row as a number; lna_SelectedIndexChanged copies
    ''' this same column into dAmt for loans. Val stops at the first character it cannot read, so
    ''' "1,200" gives 1 and blank text gives 0. When nothing matches, or an error comes before the
    ''' assignment, the function returns the Double default of 0.
    ''' </summary>
    Function LedgerOpenCredit(ByVal ln As String) As Double
        Try
            st = "select * from Ledger  where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", ln)
            Dim ds1 As New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                LedgerOpenCredit = Val(ds1.Tables("cha").Rows(0).Item(9).ToString)
            Else
                LedgerOpenCredit = 0
            End If
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try

    End Function

    ''' <summary>
    ''' Refills the bank list on every click. For the "Bank OD Charges" ledger it offers only banks
    ''' whose AType is OD. Items are cleared only after the query succeeds, so an error leaves the
    ''' old list in place.
    ''' </summary>
    Private Sub toBan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toBan.Click
        Try
            If lna.Text = "Bank OD Charges" Then
                st = "select distinct BName from BankMaster where AType='OD' order by BName"
            Else
                st = "select distinct BName from BankMaster order by BName"
            End If
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            toBan.Items.Clear()
            For i = 0 To r - 1
                toBan.Items.Add(ds1.Tables("cha").Rows(i).Item(0))
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lists every account number (index 5) stored for the chosen bank name. toAcno is cleared only
    ''' when at least one row matches, so an unknown name keeps the previous accounts after the
    ''' message.
    ''' </summary>
    Private Sub toBan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toBan.SelectedIndexChanged
        Try
            st = "select * from BankMaster where BName=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", toBan.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                toAcno.Items.Clear()
                For i = 0 To r - 1
                    toAcno.Items.Add(ds1.Tables("cha").Rows(i).Item(5))
                Next
            Else
                MsgBox("Wrong Bank Name.")
            End If
        Catch ex As Exception
            MsgBox("Opening Balance not set.")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the bank's first column as a number, or 0 when the name and account pair is not
    ''' found. It also sets the OD or C/A option from the account type.
    ''' </summary>
    Function BankFind(ByVal na As String, ByVal ac As String) As Long
        ' This code has no Try, so a database error reaches the caller. The radio buttons change
        ' only on a match. An unknown type still returns the id after its message. Converting
        ' Val's Double to Long rounds, so "12.5" gives 12 and "13.5" gives 14.
        Dim ss As String = "select * from BankMaster where BName=? and AcNo=?"
        adp = New OleDbDataAdapter(ss, cn)
        adp.SelectCommand.Parameters.AddWithValue("?", na)
        adp.SelectCommand.Parameters.AddWithValue("?", ac)
        Dim ds As New DataSet
        r = adp.Fill(ds, "cha")
        If r = 0 Then
            MsgBox("Bnak Data Not Valid.")
            Return (0)
        End If

        If ds.Tables("cha").Rows(0).Item(2).ToString = "OD" Then
            rd1.Checked = True
        ElseIf ds.Tables("cha").Rows(0).Item(2).ToString = "C/A" Then
            rd2.Checked = True
        Else
            MsgBox("A/C Type Not Given.")
        End If
        Return (Val(ds.Tables("cha").Rows(0).Item(0).ToString))
    End Function

    ''' <summary>
    ''' Fills payTo with every ledger name (index 1, sorted by the second column) and grp with the
    ''' distinct group names. Both lists reuse adp and ds1, and a failure in the first query skips
    ''' the second.
    ''' </summary>
    Private Sub showAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showAll.Click
        Try
            st = "select * from Ledger order by 2"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            payTo.Items.Clear()
            For i = 0 To r - 1
                payTo.Items.Add(ds1.Tables("cha").Rows(i).Item(1).ToString)
            Next

            st = "select distinct gName from Ledger order by 1"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            grp.Items.Clear()
            For i = 0 To r - 1
                grp.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        ' This runs before any check, so printAmt holds the typed amount even when validation
        ' stops the save below.
        printAmt = dAmt.Text
        Try
            Dim i As Integer

            Dim bs, at As String
            Dim wagNa As String
            ' Both ledgers must exist, and a LedgerId of 0 is treated as missing. Each Exit Sub
            ' below still passes through Finally, which closes cn.
            i = LedgerId(lna.Text)
            If i = 0 Then
                MsgBox(lna.Text & "'Under-Ledger' Box is Empty.")
                Exit Sub
            End If
            i = LedgerId(payTo.Text)

            If i = 0 Then
                MsgBox(payTo.Text & "'Pay-Through' Box is Empty.")
                Exit Sub
            End If

            ' dAmt is compared as text, so "0" is refused but "0.00" passes.
            If lna.Text = "" Or dAmt.Text = "0" Or dAmt.Text = "" Or payTo.Text = "" Or vty.Text = "" Then
                MsgBox("Empty Ledger or Amount.")
                Exit Sub
            End If
            bs = ""
            ' rd22 is the mode that needs bank details and writes a BankItem row. rd33 posts the
            ' same Payment Journal rows without bank details, and rd11 posts Payment rows.
            If rd11.Checked = False And rd22.Checked = False And rd33.Checked = False Then
                MsgBox("Cash/Cheque/Credit Not Selected.")
                Exit Sub
            End If
            If rd22.Checked = True Then
                at = ""
                If rd1.Checked = True Then
                    at = "OD"
                ElseIf rd2.Checked = True Then
                    at = "C/A"
                Else
                    MsgBox("A/c Type Not Selected.")
                    Exit Sub
                End If
                If toBan.Text = "" Or toAcno.Text = "" Or (rd1.Checked = False And rd2.Checked = False) Then
                    MsgBox("Empty Bank Data.")
                    Exit Sub
                End If

                ' calBalance is given the pay-through ledger and bal is read afterwards. A
                ' negative result only shows a message, and the save carries on.
                calBalance(payTo.Text)
                If Val(bal.Text) < 0 Then
                    MsgBox("Insufficient Fund in the Account.")
                End If
            End If
            ' Only the first visible panel in this order is checked, and tax, loan and repair need
            ' no fields here. The same order picks the detail insert after VoucherSave, so the two
            ' chains must stay in step.
            If fual.Visible = True Then
                If fNam.Text = "" Or fQty.Text = "" Then
                    MsgBox("Fual Type Not Selected.")
                    Exit Sub
                End If
            ElseIf tax.Visible = True Then
            ElseIf loan.Visible = True Then
            ElseIf salary.Visible = True Then
                If cnam.Text = "" Or camt.Text = "" Or cMon.Text = "" Then
                    MsgBox("Month/Name/Amount Not Selected.")
                    Exit Sub
                End If
            ElseIf repair.Visible = True Then
            ElseIf Depre.Visible = True Then
                If asNam.Text = "" Or curVal.Text = "" Or dVal.Text = "" Then
                    MsgBox("Name/Amount Not Selected.")
                    Exit Sub
                End If
            ElseIf common.Visible = True Then
                If comNa.Text = "" Then
                    MsgBox("Name Not Selected.")
                    Exit Sub
                End If
            End If
            ' ExecuteNonQuery needs an open connection, unlike the adapters' Fill, which opens and
            ' closes cn itself. Finally closes cn again at the end.
            If cn.State = ConnectionState.Closed Then cn.Open()
            ' The panel fields are checked above before VoucherSave runs, so a missing detail stops
            ' the save before the voucher is written.
            VoucherSave()
            i = LedgerId(lna.Text)

            If fual.Visible = True Then
                Try
                    ' OLE DB ? markers are positional and the statement has no column list, so the
                    ' AddWithValue order must match the table's column order. Each detail insert
                    ' has its own Try, so a failure shows a message and the ledger postings still
                    ' run.
                    st = "insert into FualItem values(?,?,?,?)"
                    cmd = New OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", vno.Text)
                    cmd.Parameters.AddWithValue("?", fNam.Text)
                    cmd.Parameters.AddWithValue("?", fQty.Text)
                    cmd.Parameters.AddWithValue("?", fFor.Text)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            ElseIf tax.Visible = True Then
            ElseIf loan.Visible = True Then
                Try
                    ' Only an interest payment gets a detail row and the ledger switch. Any other
                    ' loan voucher posts against the loan ledger as chosen.
                    If rdInt.Checked = True Then
                        st = "insert into LoanInterestItem values(?,?,?,?)"
                        cmd = New OleDbCommand(st, cn)
                        cmd.Parameters.AddWithValue("?", vno.Text)
                        cmd.Parameters.AddWithValue("?", dDat.Text)
                        cmd.Parameters.AddWithValue("?", lna.Text)
                        cmd.Parameters.AddWithValue("?", dAmt.Text)
                        cmd.ExecuteNonQuery()
                        ' The loan row above keeps the original loan ledger name, and from here on
                        ' lna names "Loan Interest", so the paired postings below and the Deposits
                        ' check go to that ledger instead. Picking it refills dAmt, so the amount
                        ' given is put back.
                        Dim amt As String = dAmt.Text
                        lna.Text = "Loan Interest"
                        lnagrp.Text = "Indirect Expenses"
                        dAmt.Text = amt
                        i = LedgerId(lna.Text)
                    End If
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            ElseIf salary.Visible = True Then
                Try
                    ' If no pay-kind option is checked, the row is stored with an empty kind.
                    wagNa = ""
                    If rdSal.Checked = True Then
                        wagNa = "Salary"
                    ElseIf rdWas.Checked = True Then
                        wagNa = "Wages"
                    ElseIf rdBon.Checked = True Then
                        wagNa = "Bonus"
                    ElseIf rdAdv.Checked = True Then
                        wagNa = "Advance"
                    End If
                    st = "insert into BonusSalaryItem values(?,?,?,?,?,?,?,?)"
                    cmd = New OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", vno.Text)
                    cmd.Parameters.AddWithValue("?", dDat.Text)
                    cmd.Parameters.AddWithValue("?", cMon.Text)
                    cmd.Parameters.AddWithValue("?", wagNa)
                    cmd.Parameters.AddWithValue("?", cnam.Text)
                    cmd.Parameters.AddWithValue("?", cadd.Text)
                    cmd.Parameters.AddWithValue("?", camt.Text)
                    cmd.Parameters.AddWithValue("?", desc.Text)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            ElseIf repair.Visible = True Then
            ElseIf Depre.Visible = True Then
                Try
                    st = "insert into DepreItem values(?,?,?,?,?,?)"
                    cmd = New OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", vno.Text)
                    cmd.Parameters.AddWithValue("?", asNam.Text)
                    cmd.Parameters.AddWithValue("?", curVal.Text)
                    cmd.Parameters.AddWithValue("?", dVal.Text)
                    cmd.Parameters.AddWithValue("?", afterVal.Text)
                    cmd.Parameters.AddWithValue("?", asNote.Text)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            ElseIf common.Visible = True Then
                Try
                    st = "insert into CommonItem values(?,?,?,?,?,?,?)"
                    cmd = New OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", vno.Text)
                    cmd.Parameters.AddWithValue("?", dDat.Text)
                    cmd.Parameters.AddWithValue("?", lna.Text)
                    cmd.Parameters.AddWithValue("?", comNa.Text)
                    cmd.Parameters.AddWithValue("?", comAdd.Text)
                    cmd.Parameters.AddWithValue("?", dAmt.Text)
                    cmd.Parameters.AddWithValue("?", comNote.Text)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            End If

            If rd22.Checked = True Then
                Try
                    ' Stores the cheque number, bank and cheque date against both the id number
                    ' and the voucher number.
                    st = "insert into BankItem values(?,?,?,?,?)"
                    cmd = New OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", idno.Text)
                    cmd.Parameters.AddWithValue("?", vno.Text)
                    cmd.Parameters.AddWithValue("?", dche.Text)
                    cmd.Parameters.AddWithValue("?", toBan.Text)
                    cmd.Parameters.AddWithValue("?", chDat.Text)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            End If

            ' Each ledger has its own table named L plus its id. For example, a payment of 500
            ' with under-ledger 7 and pay-through ledger 3 writes ('Cr', payTo name, 500, 0) into
            ' L7 and ('Dr', lna name, 0, 500) into L3. The amount therefore lands in index 5 of
            ' one table and index 6 of the other, the columns dispVoucher totals. These inserts
            ' have no Try of their own, so a failure jumps to the outer Catch and skips the
            ' redisplay and the Deposits update.
            If rd22.Checked = True Then
                i = LedgerId(lna.Text)
                st = "insert into L" & i & " values(?,?,'Cr',?,'Payment Journal',?,0,?)"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vno.Text)
                cmd.Parameters.AddWithValue("?", dDat.Text)
                cmd.Parameters.AddWithValue("?", payTo.Text)
                cmd.Parameters.AddWithValue("?", dAmt.Text)
                cmd.Parameters.AddWithValue("?", rema.Text)
                cmd.ExecuteNonQuery()

                i = LedgerId(payTo.Text)
                st = "insert into L" & i & " values(?,?,'Dr',?,'Payment Journal',0,?,?)"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vno.Text)
                cmd.Parameters.AddWithValue("?", dDat.Text)
                cmd.Parameters.AddWithValue("?", lna.Text)
                cmd.Parameters.AddWithValue("?", dAmt.Text)
                cmd.Parameters.AddWithValue("?", rema.Text)
                cmd.ExecuteNonQuery()
            ElseIf rd11.Checked = True Then
                ' This is the same pair as the bank mode, labelled Payment rather than Payment
                ' Journal.
                i = LedgerId(lna.Text)
                st = "insert into L" & i & " values(?,?,'Cr',?,'Payment',?,0,?)"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vno.Text)
                cmd.Parameters.AddWithValue("?", dDat.Text)
                cmd.Parameters.AddWithValue("?", payTo.Text)
                cmd.Parameters.AddWithValue("?", dAmt.Text)
                cmd.Parameters.AddWithValue("?", rema.Text)
                cmd.ExecuteNonQuery()

                i = LedgerId(payTo.Text)
                st = "insert into L" & i & " values(?,?,'Dr',?,'Payment',0,?,?)"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vno.Text)
                cmd.Parameters.AddWithValue("?", dDat.Text)
                cmd.Parameters.AddWithValue("?", lna.Text)
                cmd.Parameters.AddWithValue("?", dAmt.Text)
                cmd.Parameters.AddWithValue("?", rema.Text)
                cmd.ExecuteNonQuery()
            ElseIf rd33.Checked = True Then

                ' These rows are identical to the bank mode's postings; only the BankItem row
                ' differs between the two modes.
                i = LedgerId(lna.Text)
                st = "insert into L" & i & " values(?,?,'Cr',?,'Payment Journal',?,0,?)"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vno.Text)
                cmd.Parameters.AddWithValue("?", dDat.Text)
                cmd.Parameters.AddWithValue("?", payTo.Text)
                cmd.Parameters.AddWithValue("?", dAmt.Text)
                cmd.Parameters.AddWithValue("?", rema.Text)
                cmd.ExecuteNonQuery()
                i = LedgerId(payTo.Text)
                st = "insert into L" & i & " values(?,?,'Dr',?,'Payment Journal',0,?,?)"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vno.Text)
                cmd.Parameters.AddWithValue("?", dDat.Text)
                cmd.Parameters.AddWithValue("?", lna.Text)
                cmd.Parameters.AddWithValue("?", dAmt.Text)
                cmd.Parameters.AddWithValue("?", rema.Text)
                cmd.ExecuteNonQuery()
            End If
            ' The id is looked up again because the loan step may have changed lna, so the grid
            ' shows the ledger that took the credit row. cdate orders VDate by its date value, and
            ' VNo breaks ties.
            i = LedgerId(lna.Text)
            st = "select * from L" & i & " order by cdate(VDate),VNo"
            dispVoucher(st)
            ' dAmt is cleared only now because every insert above reads it.
            dAmt.Text = ""
            ' For the Deposits ledger, the DepositsMaster row named by comNa and comAdd is tagged
            ' with this voucher number. comAdd may have been filled from the ledger's index 6 when
            ' lna was picked.
            If lna.Text = "Deposits" Then
                st = "update DepositsMaster set vNo=? where AssetName=? and AssetNo=?"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vno.Text)
                cmd.Parameters.AddWithValue("?", comNa.Text)
                cmd.Parameters.AddWithValue("?", comAdd.Text)
                cmd.ExecuteNonQuery()
            End If


        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Fills the grid from any select text and uses Val to total index 5 into totD and index 6 into
    ''' totc, so non-numeric cells add nothing. For example, 500 and 250.5 in index 5 show as
    ''' 750.50. Binding the empty DataSet first clears the grid before the fill, and co shows the
    ''' row count.
    ''' </summary>
    Sub dispVoucher(ByVal ss As String)
        Try
            st = ss
            adp = New OleDbDataAdapter(st, cn)
            Dim ds As New DataSet
            dg1.DataSource = ds
            r = adp.Fill(ds, "cha")
            co.Text = r
            dg1.DataSource = ds
            dg1.DataMember = "cha"
            Dim td, tc As Double
            td = 0 : tc = 0
            For i = 0 To r - 1
                td = td + Val(ds.Tables("cha").Rows(i).Item(5).ToString)
                tc = tc + Val(ds.Tables("cha").Rows(i).Item(6).ToString)
            Next
            totD.Text = Format(td, "0.00")
            totc.Text = Format(tc, "0.00")
        Catch ex As Exception
            ' An error such as a missing L table lands here, and totD and totc keep their earlier
            ' values.
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Shows the chosen ledger's postings without opening cn, since Fill opens and closes it.
    ''' </summary>
    Private Sub disp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles disp.Click
        Dim i As Integer
        i = LedgerId(lna.Text)
        st = "select * from L" & i & " order by cdate(VDate),VNo"
        dispVoucher(st)
    End Sub

    ''' <summary>
    ''' Copies the matched ledger's index 6 into comAdd and its group (index 2) into lnagrp. When
    ''' the loan panel is showing, index 9 becomes the amount; LedgerOpenCredit reads the same
    ''' column.
    ''' </summary>
    Private Sub lna_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lna.SelectedIndexChanged
        Try

            st = "select * from Ledger where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", lna.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                comAdd.Text = ds1.Tables("cha").Rows(0).Item(6).ToString
                lnagrp.Text = ds1.Tables("cha").Rows(0).Item(2).ToString
                If loan.Visible = True Then dAmt.Text = ds1.Tables("cha").Rows(0).Item(9).ToString
            Else

                MsgBox("Wrong Ledger.")
            End If
        Catch ex As Exception
            MsgBox("Opening Balance not set.")
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing. lnagrp is only written to, by lna_SelectedIndexChanged and by the
    ''' loan-interest step in save_Click.
    ''' </summary>
    Private Sub lnaGr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnagrp.SelectedIndexChanged
    End Sub

End Class
