''' <summary>
''' Transfer between two of the firm's own bank accounts. A transfer posts one voucher number to
''' Voucher and BankItem, and one row to each of the to-bank ledger lna and the from-bank ledger
''' frLna.
''' </summary>
Public Class BankToBankTranfer

    Private Sub Button9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks the names and amount, takes a new voucher number through VoucherSave, writes the
    ''' BankItem row, and posts the matching pair of contra rows to the two ledger tables. It then
    ''' redisplays the to-bank ledger and refreshes both balances. A failure in the BankItem insert
    ''' is only shown, and posting continues. Any other exception is reported by the outer handler,
    ''' and rows already written stay in place.
    ''' </summary>
    Private Sub save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles save.Click
        ' The names are compared before any lookup, so the same account is never both sides of the
        ' voucher.
        If lna.Text = frLna.Text Then
            MsgBox("From and To Ledgers Mst Not Be Same.")
            Exit Sub
        End If
        ' cd is reused. First it checks that each ledger exists, then it supplies the table suffix
        ' for each insert, since each ledger has its own table named L plus its Ledger id. For
        ' example, id 7 gives table L7.
        Dim cd As Integer
        Try
            ' An Exit Sub inside this Try still runs the Finally block, so the connection is
            ' closed even on these early returns. Only emptiness is checked here. dAmt is not
            ' parsed and is passed to the inserts as text.
            If dAmt.Text = "" Or lna.Text = "" Or frLna.Text = "" Then
                MsgBox("Empty Bank or Amount.")
                Exit Sub
            End If
            ' LedgerId returns 0 for a name that is not in Ledger, and that 0 is the only sign of
            ' an unknown ledger.
            cd = LedgerId(lna.Text)
            If cd = 0 Then
                MsgBox(lna.Text & " Invalid Ledger.")
                Exit Sub
            End If
            cd = LedgerId(frLna.Text)
            If cd = 0 Then
                MsgBox(frLna.Text & " Invalid Ledger.")
                Exit Sub
            End If
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' This must run before the inserts below. It writes the new voucher number into vno.
            VoucherSave()
            ' This insert has its own handler, so an error is shown and the save still goes on to
            ' the ledger rows. The values are, in order, idno from the to-side account pick, the
            ' voucher number, dche, the from-bank name and chDat.
            Try
                st = "insert into BankItem values(?,?,?,?,?)"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", idno.Text)
                cmd.Parameters.AddWithValue("?", vno.Text)
                cmd.Parameters.AddWithValue("?", dche.Text)
                cmd.Parameters.AddWithValue("?", frBan.Text)
                cmd.Parameters.AddWithValue("?", chDat.Text)
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

            ' The to-bank row is flagged 'Cr' with the from-bank named and the amount in the debit
            ' column, so its balance rises; the from-bank row mirrors it in the credit column.
            cd = LedgerId(lna.Text)
            ' Values run in this order: voucher, date, flag, counter-ledger name, 'Contra', debit,
            ' credit, remark. Here the amount is the debit (index 5) and 0 is the credit (index
            ' 6).
            st = "insert into L" & cd & " values(?,?,'Cr',?,'Contra',?,0,?)"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.Parameters.AddWithValue("?", dDat.Text)
            cmd.Parameters.AddWithValue("?", frLna.Text)
            cmd.Parameters.AddWithValue("?", dAmt.Text)
            cmd.Parameters.AddWithValue("?", rema.Text)
            cmd.ExecuteNonQuery()
            cd = LedgerId(frLna.Text)
            ' For example, moving 500 gives the to-bank row debit 500 and credit 0, and the
            ' from-bank row debit 0 and credit 500. calBalance then shows the to-bank up by 500
            ' and the from-bank down by 500.
            st = "insert into L" & cd & " values(?,?,'Dr',?,'Contra',0,?,?)"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.Parameters.AddWithValue("?", dDat.Text)
            cmd.Parameters.AddWithValue("?", lna.Text)
            cmd.Parameters.AddWithValue("?", dAmt.Text)
            cmd.Parameters.AddWithValue("?", rema.Text)
            cmd.ExecuteNonQuery()
            ' Both new rows carry dDat, so calBalance, which counts rows up to dDat, already
            ' includes them. That is why bal and frAft are set straight to the fresh balances
            ' instead of adding or subtracting the amount again.
            cd = LedgerId(lna.Text)
            st = "select * from L" & cd & " order by cdate(VDate),VNo"
            dispVoucher(st)
            dAmt.Text = ""
            toBal.Text = calBalance(lna.Text)
            bal.Text = toBal.Text
            frBal.Text = calBalance(frLna.Text)
            frAft.Text = frBal.Text
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            ' Runs on success, on error and on the early Exit Subs, so the connection is left
            ' closed after every save attempt.
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Binds the result of the given query to dg1 under the table name 'cha' and totals the debit
    ''' and credit columns into totD and totc. For example, debits 500 and 0 with credits 0 and 200
    ''' give totD 500.00 and totc 200.00. Callers pass a select over one L table, ordered by date
    ''' and then voucher.
    ''' </summary>
    Public Sub dispVoucher(ByVal ss As String)
        Try
            st = ss
            adp = New OleDb.OleDbDataAdapter(st, cn)
            Dim ds As DataSet = New DataSet
            dg1.DataSource = ds
            r = adp.Fill(ds, "cha")
            co.Text = r
            dg1.DataSource = ds
            dg1.DataMember = "cha"
            Dim db As Double = 0
            Dim cr As Double = 0
            ' Columns 5 and 6 of every L table are the debit and credit amounts.
            For i As Integer = 0 To r - 1
                ' Val reads the leading number of the cell text and gives 0 for blank or null
                ' cells, so empty amounts add nothing to the totals.
                db = db + Val(ds.Tables("cha").Rows(i).Item(5).ToString())
                cr = cr + Val(ds.Tables("cha").Rows(i).Item(6).ToString())
            Next
            totD.Text = Format(db, "0.00")
            totc.Text = Format(cr, "0.00")

        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows only the to-bank ledger. If lna names no ledger, LedgerId gives 0 and the query names
    ''' table L0; any error from that is reported by dispVoucher's handler. dele_Click also calls
    ''' this to refresh the grid.
    ''' </summary>
    Private Sub disp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles disp.Click
        Dim cd As Integer = LedgerId(lna.Text)
        st = "select * from L" & cd & " order by cdate(VDate),VNo"
        dispVoucher(st)
    End Sub

    ''' <summary>
    ''' Rebuilds the bank list from BankMaster each time the box is clicked. Clearing first keeps
    ''' names from piling up, and distinct lists each bank once, in name order.
    ''' </summary>
    Private Sub toBan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toBan.Click
        Try
            st = "select distinct BName from BankMaster order by BName"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            toBan.Items.Clear()
            For i As Integer = 0 To r - 1
                toBan.Items.Add(ds1.Tables("cha").Rows(i).Item(0))
            Next

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lists every account number of the chosen bank in toAcno. Picking one of those is what sets
    ''' idno and lna.
    ''' </summary>
    Private Sub toBan_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles toBan.SelectedIndexChanged
        Try
            st = "select * from BankMaster where BName=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", toBan.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                toAcno.Items.Clear()
                For i As Integer = 0 To r - 1
                    ' Column 5 of BankMaster is the account number shown in toAcno.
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
    ''' Reads the single BankMaster row for this bank and account. Only row 0 is used if several
    ''' match. Column 2 holds the account type, which decides the ledger name.
    ''' </summary>
    Private Sub toAcno_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles toAcno.SelectedIndexChanged
        Dim st As String
        st = "select * from BankMaster where BName=? and AcNo=?"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        adp.SelectCommand.Parameters.AddWithValue("?", toBan.Text)
        adp.SelectCommand.Parameters.AddWithValue("?", toAcno.Text)
        Dim ds As DataSet = New DataSet
        r = adp.Fill(ds, "cha")
        If r = 0 Then
            MsgBox("Bnak Data Not Valid.")
        Else
            ' Column 0 of BankMaster becomes idno, which save writes to BankItem. The bank ledger
            ' name is built as bank, "-OD, " or "-C/A, ", then the account number.
            idno.Text = ds.Tables("cha").Rows(0).Item(0).ToString()
            ' For example, bank X with account 123 of type OD gives the ledger name "X-OD, 123".
            ' That name must match a Lname in Ledger exactly for LedgerId to find it.
            If ds.Tables("cha").Rows(0).Item(2).ToString() = "OD" Then
                lna.Text = toBan.Text & "-OD, " & toAcno.Text
            Else
                If ds.Tables("cha").Rows(0).Item(2).ToString() = "C/A" Then
                    lna.Text = toBan.Text & "-C/A, " & toAcno.Text
                Else
                    ' Here lna keeps its earlier text, so the balance below is computed for
                    ' whatever ledger it named before.
                    MsgBox("A/C Type Not Given.")
                End If
            End If
            toBal.Text = calBalance(lna.Text)
            ' Previews the to-bank balance after the transfer. For example, a balance of 1000 and
            ' an amount of 250 show 1250. A blank amount counts as 0.
            bal.Text = Val(toBal.Text) + Val(dAmt.Text)
        End If
    End Sub

    ''' <summary>
    ''' Same as toBan_Click, but fills the from-bank list.
    ''' </summary>
    Private Sub frBan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles frBan.Click
        Try
            st = "select distinct BName from BankMaster order by BName"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            frBan.Items.Clear()
            For i As Integer = 0 To r - 1
                frBan.Items.Add(ds1.Tables("cha").Rows(i).Item(0))
            Next

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' From-side counterpart of toBan_SelectedIndexChanged, filling frAcno with the chosen bank's
    ''' account numbers.
    ''' </summary>
    Private Sub frBan_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles frBan.SelectedIndexChanged
        Try
            st = "select * from BankMaster where BName=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", frBan.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                frAcno.Items.Clear()
                For i As Integer = 0 To r - 1
                    frAcno.Items.Add(ds1.Tables("cha").Rows(i).Item(5))
                Next
            Else
                MsgBox("Wrong Bank Name.")
            End If
        Catch ex As Exception
            MsgBox("Opening Balance not set.")
        End Try
    End Sub

    ''' <summary>
    ''' From-side counterpart of toAcno_SelectedIndexChanged. It builds frLna the same way but does
    ''' not set idno, so only the to-side pick sets idno.
    ''' </summary>
    Private Sub frAcno_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles frAcno.SelectedIndexChanged
        Dim st As String
        st = "select * from BankMaster where BName=? and AcNo=?"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        adp.SelectCommand.Parameters.AddWithValue("?", frBan.Text)
        adp.SelectCommand.Parameters.AddWithValue("?", frAcno.Text)
        Dim ds As DataSet = New DataSet
        r = adp.Fill(ds, "cha")
        If r = 0 Then
            MsgBox("Bnak Data Not Valid.")
        Else
            If ds.Tables("cha").Rows(0).Item(2).ToString() = "OD" Then
                frLna.Text = frBan.Text & "-OD, " & frAcno.Text
            Else
                If ds.Tables("cha").Rows(0).Item(2).ToString() = "C/A" Then
                    frLna.Text = frBan.Text & "-C/A, " & frAcno.Text
                Else
                    MsgBox("A/C Type Not Given.")
                End If
            End If
            frBal.Text = calBalance(frLna.Text)
            ' Previews the from-bank balance after the transfer. For example, 1000 less an amount
            ' of 250 shows 750.
            frAft.Text = Val(frBal.Text) - Val(dAmt.Text)
        End If
    End Sub
    ''' <summary>
    ''' The current balance is opening debit minus opening credit, plus debits minus credits of rows
    ''' dated on or before dDat.
    ''' </summary>
    Function calBalance(ByVal le As String) As Double
        Try
            Dim ln As Integer = LedgerId(le)
            ' On an unknown ledger the function leaves without a Return, so the caller receives 0.
            If ln = 0 Then
                MsgBox("Invalid Ledger.")
                Exit Function
            End If
            Dim op_d, op_c As Double
            op_d = LedgerOpenDebit(le)
            op_c = LedgerOpenCredit(le)
            ' cdate makes the comparison work on dates rather than on date text. Rows dated after
            ' dDat are left out, so an earlier dDat gives the balance as of that day. For example,
            ' an opening debit of 1000, no opening credit, and rows with debit 500 and credit 200
            ' return 1300.
            st = "select * from L" & ln & " where cdate(VDate) <= cdate(?)  order by cdate(VDate)"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", dDat.Text)
            Dim ds As DataSet = New DataSet
            Dim rr As Integer = adp.Fill(ds, "cha")
            For i As Integer = 0 To rr - 1
                op_d = op_d + Val(ds.Tables("cha").Rows(i).Item(5).ToString())
                op_c = op_c + Val(ds.Tables("cha").Rows(i).Item(6).ToString())
            Next
            ' A negative result means the credits exceed the debits.
            Return op_d - op_c
        Catch ex As Exception
            MsgBox("Error." & ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Gives the opening debit of the named ledger from its first matching Ledger row, or 0 when
    ''' the name is not found. On error the message is shown and 0 is returned.
    ''' </summary>
    Function LedgerOpenDebit(ByVal ln As String) As Double
        Try
            st = "select * from Ledger  where Lname=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", ln)
            Dim ds As DataSet = New DataSet
            r = adp.Fill(ds, "cha")
            If r <> 0 Then
                ' Columns 8 and 9 of Ledger hold the opening debit and opening credit.
                Return Val(ds.Tables("cha").Rows(0).Item(8).ToString())
            Else
                Return 0
            End If

        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Same lookup as LedgerOpenDebit, but reads the opening credit from column 9.
    ''' </summary>
    Function LedgerOpenCredit(ByVal ln As String) As Double
        Try
            st = "select * from Ledger  where Lname=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", ln)
            Dim ds As DataSet = New DataSet
            r = adp.Fill(ds, "cha")
            If r <> 0 Then
                Return Val(ds.Tables("cha").Rows(0).Item(9).ToString())
            Else
                Return 0
            End If

        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Removes the selected voucher from BankItem, from both ledger tables and from Voucher, then
    ''' redisplays the to-bank ledger.
    ''' </summary>
    Private Sub dele_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dele.Click
        ' Deleting needs a selected transaction. dAmt is filled by a grid click, and idno by an
        ' account pick.
        If idno.Text = "" Or dAmt.Text = "" Then
            MsgBox("Transaction Not Selected.")
            Exit Sub
        End If
        ' Answering No stops before the connection is opened or anything is deleted.
        If MessageBox.Show("Confirm Delete?", "Delete", MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = _
                           Windows.Forms.DialogResult.No Then Exit Sub
        Dim cd As Integer
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            Try
                ' The errors from this delete and the two ledger deletes are swallowed, so a
                ' missing row or table does not stop the later deletes. Only the Voucher delete
                ' reaches the outer handler.
                st = "delete from BankItem where vno=?"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vno.Text)
                r = cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            ' frLna and lna must still name the two ledgers of the selected voucher. A grid click
            ' sets frLna from the row's counter-ledger column.
            cd = LedgerId(frLna.Text)
            Try
                st = "delete from L" & cd & " where vNo=?"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vno.Text)
                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            cd = LedgerId(lna.Text)
            Try
                st = "delete from L" & cd & " where vNo=?"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vno.Text)
                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            st = "delete from Voucher where VNo=?"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.ExecuteNonQuery()
            MsgBox("Successfully Deleted.")
            ' Reloads lna's ledger, so the grid no longer shows the deleted row.
            disp_Click(sender, e)
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
    '================================================================
    Function VoucherNo() As Long
        ' On error the message is shown and the function returns 0.
        Try
            Dim st As String = "select max(vNo) from Voucher"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            Dim ds As DataSet = New DataSet
            r = adp.Fill(ds, "cha")
            ' On an empty Voucher table, max(vNo) is DBNull, which ToString turns into "", so
            ' numbering starts at 1. Otherwise the next number is max plus 1.
            If ds.Tables("cha").Rows(0).Item(0).ToString = "" Then
                Return 1
            Else
                ' For example, a largest vNo of 41 gives 42. The cell is an Object, so the
                ' addition is resolved at run time.
                Return (ds.Tables("cha").Rows(0).Item(0) + 1)
            End If
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Maps a ledger name to the numeric id in column 0 of its first Ledger row. That id is the
    ''' suffix of the ledger's own L table. A return of 0 means no match, and callers treat it as an
    ''' invalid ledger.
    ''' </summary>
    Function LedgerId(ByVal ln As String) As Integer
        Try
            st = "select * from Ledger  where Lname=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", ln)
            Dim ds As DataSet = New DataSet
            r = adp.Fill(ds, "cha")
            If r <> 0 Then
                Return Val(ds.Tables("cha").Rows(0).Item(0).ToString)
            Else
                Return 0
            End If
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Takes the next number from VoucherNo, shows it in vno, and inserts it with dDat into
    ''' Voucher. The later inserts in save read vno.Text, so all rows of one transfer share this
    ''' number. Exceptions are rethrown, so save's outer handler reports them before any BankItem or
    ''' ledger row is written.
    ''' </summary>
    Sub VoucherSave()
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            vno.Text = VoucherNo()
            st = "insert into Voucher values(?,?)"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.Parameters.AddWithValue("?", dDat.Text)
            r = cmd.ExecuteNonQuery()

        Catch ex As Exception
            Throw
        End Try
    End Sub
    '=============================================================================
    Private Sub dg1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellClick
        ' Loads a clicked ledger row back into the form so that dele can remove it. The row
        ' supplies the voucher number, date, amount and counter-ledger.
        Try
            ' Row -1 is the header. The last grid row is the new-row placeholder, which has no
            ' data.
            If e.RowIndex < 0 Or e.RowIndex = dg1.RowCount - 1 Then
                MsgBox("Selection is wrong. Double click on cell")
                Exit Sub
            End If
            ' Cells 0 and 1 are the voucher number and date, in the same column order the L
            ' inserts in save use.
            vno.Text = dg1.Rows(e.RowIndex).Cells(0).Value.ToString()
            dDat.Text = dg1.Rows(e.RowIndex).Cells(1).Value.ToString()
            ' A 'Dr' row keeps the amount in column 6 (credit) and a 'Cr' row in column 5 (debit).
            If dg1.Rows(e.RowIndex).Cells(2).Value.ToString() = "Dr" Then
                dAmt.Text = dg1.Rows(e.RowIndex).Cells(6).Value.ToString()
            Else
                ' A flag that is neither Dr nor Cr leaves dAmt unchanged.
                If dg1.Rows(e.RowIndex).Cells(2).Value.ToString() = "Cr" Then
                    dAmt.Text = dg1.Rows(e.RowIndex).Cells(5).Value.ToString()
                End If
            End If
            ' With the to-bank ledger on screen, cell 3 holds the from-bank name that save wrote
            ' there. This lets dele find both sides of the transfer. A null cell raises an error,
            ' which the handler below reports.
            frLna.Text = dg1.Rows(e.RowIndex).Cells(3).Value.ToString()
        Catch ex As Exception
            MsgBox("Check Selection." & ex.ToString)
        End Try
    End Sub
End Class
