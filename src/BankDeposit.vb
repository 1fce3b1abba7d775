' Records a bank deposit as a double-entry voucher in an OleDb database, and lets the user review
' or delete it. Combo-box handlers fill the bank, account, ledger and deposit lists from
' BankMaster, Ledger and DepositsMaster. Choosing an account derives the bank ledger name and its
' running balance. save_Click validates the form and reserves a voucher number through
' VoucherSave. It then writes BankItem and optional DepositsItem rows, a credit row in the deposit
' ledger's table and a debit row in the counterpart's; each table is named L plus the ledger id
' from LedgerId. The methods share the st, adp, cmd, r, ds1 and cn variables, so each query
' overwrites the state left by the previous one.
Imports System.Threading.Thread
Imports System.Data.OleDb

Public Class BankDeposit

    Public tnOut As Integer = 0
    '#############################################################################################
    Private Sub Button9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Close()
    End Sub
    Private Sub rd11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rd11.CheckedChanged

    End Sub
    '###########################################################################################
    Private Sub rd11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rd11.Click
        ' Cash mode fixes the counterpart ledger to Cash and labels the voucher Contra. It also
        ' clears the bank-from and cheque inputs and locks the bank-from panel.
        recFrom.Text = "Cash"
        vty.Text = "Contra"
        dban.Text = ""
        dche.Text = ""
        save.Enabled = True
        PanelBankFrom.Enabled = False
    End Sub

    ''' <summary>
    ''' Saves one deposit. Each check below shows a message and stops before anything is written.
    ''' After the checks it writes the Voucher row, an optional DepositsItem row, a BankItem row and
    ''' two ledger rows, all under the voucher number VoucherSave puts in vno. The connection is
    ''' closed in Finally whatever happens.
    ''' </summary>
    Private Sub save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles save.Click

        ' The credit side (lna) and the debit side (recFrom) must be different ledgers, because
        ' each posting is written to one ledger's table and names the other.
        If lna.Text = recFrom.Text Then
            MsgBox("From and To Ledgers Mst Not Be Same.")
            Exit Sub
        End If
        Dim cd As Integer
        Dim st As String
        Try
            ' LedgerId returns 0 both when no Ledger row has that name and when its query fails,
            ' so a 0 here covers either case.
            cd = LedgerId(lna.Text)
            If cd = 0 Then
                MsgBox(lna.Text & " Invalid Ledger.")
                Exit Sub
            End If
            cd = LedgerId(recFrom.Text)
            If cd = 0 Then
                MsgBox(recFrom.Text & " Invalid Ledger.")
                Exit Sub
            End If

            If dAmt.Text = "" Or recFrom.Text = "" Or lna.Text = "" Then
                MsgBox("Empty Ledger or Amount.")
                Exit Sub
            End If
            ' A bank, an account number and an account type are required for the BankItem row. The
            ' type radio buttons are ticked when an account is chosen in toAcno.
            If toBan.Text = "" Or toAcno.Text = "" Or (rd1.Checked = False And rd2.Checked = False) Then
                MsgBox("Empty Deposit Bank Data.")
                Exit Sub
            End If
            If rd11.Checked = False And rd22.Checked = False Then
                MsgBox("Cash/Cheque Not Selected.")
                Exit Sub
            End If
            ' Only cheque deposits are checked for duplicates. A BankItem row with the same
            ' account id, bank and cheque reference means the cheque is already recorded, so
            ' nothing is written.
            If rd22.Checked = True Then
                st = "select * from BankItem where  IDNo=? and Bank=? and ChequeRefNo=?"

                adp = New OleDb.OleDbDataAdapter(st, cn)
                adp.SelectCommand.Parameters.AddWithValue("?", idno.Text)
                adp.SelectCommand.Parameters.AddWithValue("?", toBan.Text)
                adp.SelectCommand.Parameters.AddWithValue("?", dche.Text)
                Dim ds1 As DataSet = New DataSet
                r = adp.Fill(ds1, "cha")
                If r <> 0 Then
                    MsgBox("The Cheque Already Deposited.")
                    Exit Sub
                End If

            End If
            ' The data-adapter lookups above open and close the connection themselves, but the
            ' commands below need it open explicitly.
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' Must run before the inserts below. It sets vno.Text to the next voucher number and
            ' writes the Voucher row. Any failure there is rethrown to the outer Catch, so no item
            ' or ledger rows are written.
            VoucherSave()
            ' The deposit-item row is written only while the FD panel is showing. A failure is
            ' reported and the save carries on.
            If FD.Visible = True Then
                Try
                    st = "insert into DepositsItem values(?,?,?,?,?,?)"
                    cmd = New OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", dNam.Text)
                    cmd.Parameters.AddWithValue("?", dNo.Text)
                    cmd.Parameters.AddWithValue("?", vno.Text)
                    cmd.Parameters.AddWithValue("?", dDat.Text)
                    cmd.Parameters.AddWithValue("?", dAmt.Text)
                    cmd.Parameters.AddWithValue("?", rema.Text)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            End If

            ' Links the account id, voucher and cheque reference. For cash deposits dche was
            ' cleared, so the reference is empty. A failure is shown and the ledger postings still
            ' follow.
            Try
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

            ' Credit posting in the deposit ledger's own table. The amount goes in the sixth
            ' value, 0 in the seventh, and the fourth value names recFrom. Example: ledger id 12
            ' and amount 500 give a row in L12 marked Cr with 500 in the sixth column.
            cd = LedgerId(lna.Text)
            If rd22.Checked = True Then
                st = "insert into L" & cd & " values(?,?,'Cr',?,'Receipt Journal',?,0,?)"
            Else
                st = "insert into L" & cd & " values(?,?,'Cr',?,'Contra',?,0,?)"
            End If
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.Parameters.AddWithValue("?", dDat.Text)
            cmd.Parameters.AddWithValue("?", recFrom.Text)
            cmd.Parameters.AddWithValue("?", dAmt.Text)
            cmd.Parameters.AddWithValue("?", rema.Text)
            cmd.ExecuteNonQuery()
            ' Mirror debit posting in the counterpart's table, with 0 in the sixth value, the
            ' amount in the seventh and lna as the other ledger. dg1_CellClick reads the amount
            ' back from these same positions by the Dr/Cr marker.
            cd = LedgerId(recFrom.Text)
            If rd22.Checked = True Then
                st = "insert into L" & cd & " values(?,?,'Dr',?,'Receipt Journal',0,?,?)"
            Else
                st = "insert into L" & cd & " values(?,?,'Dr',?,'Contra',0,?,?)"
            End If
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.Parameters.AddWithValue("?", dDat.Text)
            cmd.Parameters.AddWithValue("?", lna.Text)
            cmd.Parameters.AddWithValue("?", dAmt.Text)
            cmd.Parameters.AddWithValue("?", rema.Text)
            cmd.ExecuteNonQuery()
            ' Refreshes the grid with the deposit ledger in date, then voucher, order. cdate makes
            ' the ordering follow the date value.
            cd = LedgerId(lna.Text)
            st = "select * from L" & cd & " order by cdate(VDate),VNo"
            dispVoucher(st)
            dAmt.Text = ""
        Catch ex As Exception
            ' Any exception not caught by an inner block, including one rethrown from VoucherSave,
            ' lands here and skips the remaining steps. Rows already inserted stay.
            MsgBox("Bank Data already present." & ex.ToString)
        Finally
            cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Returns 1 when the ledger id of ln has no matching BankMaster idno. Otherwise it sums the
    ''' sixth and seventh columns of every row in its L table, then shows and returns their
    ''' difference; for example, rows of 500/0 and 0/200 give 300. After a query error it ends
    ''' without a value, so it returns 0.
    ''' </summary>
    Function creditBankBal(ByVal ln As String) As Double
        Try
            Dim cd As Integer = LedgerId(ln)
            st = "select * from BankMaster where idno=" & cd
            adp = New OleDb.OleDbDataAdapter(st, cn)
            Dim ds As DataSet = New DataSet
            r = adp.Fill(ds, "cha")
            If r = 0 Then
                Return 1
            End If
            st = "select * from L" & cd & " order by cdate(VDate),VNo"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds = New DataSet
            r = adp.Fill(ds, "cha")
            Dim db As Double = 0
            Dim cr As Double = 0

            For i As Integer = 0 To r - 1
                db = db + Val(ds.Tables("cha").Rows(i).Item(5).ToString())
                cr = cr + Val(ds.Tables("cha").Rows(i).Item(6).ToString())
            Next
            MsgBox("Current Balance Debit Bank(" & ln & ")=" & db - cr)
            creditBankBal = db - cr
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
            GoTo a
        End Try
        Exit Function
a:
    End Function
    ''' <summary>
    ''' Binds the rows of query ss to dg1 under the table name cha and shows the row count in co. It
    ''' shows the sixth- and seventh-column totals in totD and totc with two decimals. Val turns
    ''' empty or non-numeric cells into 0, so they add nothing.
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
            For i As Integer = 0 To r - 1
                db = db + Val(ds.Tables("cha").Rows(i).Item(5).ToString())
                cr = cr + Val(ds.Tables("cha").Rows(i).Item(6).ToString())
            Next
            totD.Text = Format(db, "0.00")
            totc.Text = Format(cr, "0.00")

        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
            GoTo a
        End Try
        Exit Sub
a:

    End Sub
    ''' <summary>
    ''' Looks up a BankMaster row by bank name and account number and ticks rd1 or rd2 from its
    ''' third column (OD or C/A). It returns the row's first column as a number. When no row matches
    ''' it shows a message and returns 0.
    ''' </summary>
    Public Function BankFind(ByVal na As String, ByVal ac As String) As Long
        Dim st As String
        st = "select * from BankMaster where BName=? and AcNo=?"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        adp.SelectCommand.Parameters.AddWithValue("?", na)
        adp.SelectCommand.Parameters.AddWithValue("?", ac)
        Dim ds As DataSet = New DataSet
        r = adp.Fill(ds, "cha")
        If r = 0 Then
            MsgBox("Bnak Data Not Valid.")
            GoTo a
        Else
            If ds.Tables("cha").Rows(0).Item(2).ToString() = "OD" Then
                rd1.Checked = True
            Else
                If ds.Tables("cha").Rows(0).Item(2).ToString() = "C/A" Then
                    rd2.Checked = True
                Else
                    MsgBox("A/C Type Not Given.")
                End If
            End If
            Return Val(ds.Tables("cha").Rows(0).Item(0).ToString())
        End If
        Exit Function
a:
    End Function
    '####################################################################################################################
    Private Sub disp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles disp.Click
        ' Rebuilds the grid for the current lna ledger in the same order save_Click uses.
        Dim cd As Integer = LedgerId(lna.Text)
        st = "select * from L" & cd & " order by cdate(VDate),VNo"
        dispVoucher(st)
    End Sub

    ''' <summary>
    ''' Refills the bank list with distinct bank names on every click, so the list reflects
    ''' BankMaster at that moment.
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
    ''' Lists every account number (the sixth BankMaster column) held under the chosen bank. The
    ''' Catch shows one fixed message whatever the error.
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
    ''' Choosing an account completes the bank selection. The first BankMaster column goes to idno
    ''' for the duplicate check and the BankItem insert, and the type picks the radio button and
    ''' builds the deposit ledger name. Example: bank Bank1, type OD, account 123 give 'Bank1-OD,
    ''' 123', the pattern loadLeg searches for. Any other type leaves lna unchanged.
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
            idno.Text = ds.Tables("cha").Rows(0).Item(0).ToString()
            If ds.Tables("cha").Rows(0).Item(2).ToString() = "OD" Then
                rd1.Checked = True
                lna.Text = toBan.Text & "-OD, " & toAcno.Text
            Else
                If ds.Tables("cha").Rows(0).Item(2).ToString() = "C/A" Then
                    rd2.Checked = True
                    lna.Text = toBan.Text & "-C/A, " & toAcno.Text
                Else
                    MsgBox("A/C Type Not Given.")
                End If
            End If
            ' Recomputes the balance for the ledger just named. That name must exist in Ledger, or
            ' calBalance reports it invalid.
            calBalance(lna.Text)
        End If
    End Sub
    ''' <summary>
    ''' Balance of ledger le as of the date in dDat. It starts from the opening debit minus the
    ''' opening credit in Ledger. It adds each L-table row dated on or before dDat: the sixth column
    ''' to debit, the seventh to credit. bal then adds the deposit amount. Example: opening 1000/0,
    ''' rows totalling 500/200 and amount 250 give toBal 1300 and bal 1550.
    ''' </summary>
    Sub calBalance(ByVal le As String)
        Try
            Dim ln As Integer = LedgerId(le)
            If ln = 0 Then
                MsgBox("Invalid Ledger.")
                Exit Sub
            End If
            Dim op_d, op_c As Double
            op_d = LedgerOpenDebit(le)
            op_c = LedgerOpenCredit(le)
            st = "select * from L" & ln & " where cdate(VDate) <= cdate(?)  order by cdate(VDate)"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", dDat.Text)
            Dim ds As DataSet = New DataSet
            Dim rr As Integer = adp.Fill(ds, "cha")
            For i As Integer = 0 To rr - 1
                op_d = op_d + Val(ds.Tables("cha").Rows(i).Item(5).ToString())
                op_c = op_c + Val(ds.Tables("cha").Rows(i).Item(6).ToString())
            Next
            ' Both totals pass through text; Val turns an empty amount into 0, so bal equals toBal
            ' until an amount is typed.
            toBal.Text = op_d - op_c
            bal.Text = Val(toBal.Text) + Val(dAmt.Text)
        Catch ex As Exception
            MsgBox("Error." & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the ninth Ledger column for the named ledger. It returns 0 when the name is not
    ''' found or the query fails. LedgerOpenCredit does the same with the tenth column.
    ''' </summary>
    Function LedgerOpenDebit(ByVal ln As String) As Double
        Try
            st = "select * from Ledger  where Lname=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", ln)
            Dim ds As DataSet = New DataSet
            r = adp.Fill(ds, "cha")
            If r <> 0 Then
                Return Val(ds.Tables("cha").Rows(0).Item(8).ToString())
            Else
                Return 0
            End If

        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
            GoTo a
        End Try
        Exit Function
a:
    End Function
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
            GoTo a
        End Try
        Exit Function
a:
    End Function
    Private Sub rd22_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rd22.CheckedChanged

    End Sub
    ''' <summary>
    ''' Cheque mode labels the voucher Receipt, clears the cheque reference and opens the bank-from
    ''' panel. With rd22 ticked, save_Click runs the duplicate-cheque check and writes Receipt
    ''' Journal postings.
    ''' </summary>
    Private Sub rd22_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rd22.Click
        vty.Text = "Receipt"
        dche.Text = ""
        save.Enabled = True
        PanelBankFrom.Enabled = True
    End Sub

    Private Sub rd44_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub rd44_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Deletes the voucher in vno from every table save_Click writes. Both ledger ids come from the
    ''' current lna and recFrom text, so these must still name that voucher's two ledgers.
    ''' dg1_CellClick sets recFrom from the clicked row.
    ''' </summary>
    Private Sub dele_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dele.Click
        If idno.Text = "" Or dAmt.Text = "" Then
            MsgBox("Transaction Not Selected.")
            Exit Sub
        End If
        If MessageBox.Show("Confirm Delete?", "Delete", MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = _
                           Windows.Forms.DialogResult.No Then Exit Sub
        Dim cd As Integer
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' Each item and ledger delete swallows its own error, so the later deletes still run.
            Try
                st = "delete from BankItem where vno=?"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vno.Text)
                r = cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Try
                st = "delete from DepositsItem where VNo=?"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vno.Text)
                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            cd = LedgerId(recFrom.Text)
            Try
                st = "delete from L" & cd & " where vNo=?"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vno.Text)
                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            cd = LedgerId(lna.Text)
            Try
                st = "delete from L" & cd & " where vNo=?"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vno.Text)
                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            ' The Voucher row is deleted last, outside an inner Try. If that delete fails, the
            ' outer Catch shows the error and the grid is not refreshed.
            st = "delete from Voucher where VNo=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.ExecuteNonQuery()
            MsgBox("Successfully Deleted.")
            disp_Click(sender, e)
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Fills both ledger lists with every ledger name from the second column. If the query fails,
    ''' the error is ignored and the lists keep their items, since they are cleared only after a
    ''' successful fill.
    ''' </summary>
    Public Sub BankDeposit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            st = "select * from Ledger order by LName"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            Dim ds As DataSet = New DataSet
            r = adp.Fill(ds, "cha")
            recFrom.Items.Clear()
            lna.Items.Clear()
            For i As Integer = 0 To r - 1
                recFrom.Items.Add(ds.Tables("cha").Rows(i).Item(1).ToString())
                lna.Items.Add(ds.Tables("cha").Rows(i).Item(1).ToString())
            Next
        Catch ex As Exception
            GoTo a
        End Try
        Exit Sub
a:
    End Sub
    '================================================================
    Function VoucherNo() As Long
        ' The next voucher number is one more than the highest vNo in Voucher. On an empty table
        ' max returns null, whose text is empty, so the result is 1. Example: a highest vNo of 41
        ' gives 42. The number is only read here; VoucherSave inserts it straight after.
        Try
            Dim st As String = "select max(vNo) from Voucher"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            Dim ds As DataSet = New DataSet
            r = adp.Fill(ds, "cha")
            If ds.Tables("cha").Rows(0).Item(0).ToString = "" Then
                Return 1
            Else
                Return (ds.Tables("cha").Rows(0).Item(0) + 1)
            End If
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
            GoTo a
        End Try
        Exit Function
a:
    End Function
    ''' <summary>
    ''' Resolves a ledger name to its id, the first Ledger column, which also names that ledger's L
    ''' table. Returns 0 for an unknown name, and also after a failed query because the function
    ''' then ends without a value.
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
            GoTo a
        End Try
        Exit Function
a:
    End Function
    ''' <summary>
    ''' Puts the next voucher number in vno and inserts the Voucher row with the deposit date. Any
    ''' error is rethrown, so the caller's Catch stops the save.
    ''' </summary>
    Sub VoucherSave()
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            vno.Text = VoucherNo()
            st = "insert into Voucher values(?,?)"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.Parameters.AddWithValue("?", dDat.Text)
            r = cmd.ExecuteNonQuery()

        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    '=============================================================================
    Private Sub dg1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellClick
        Try
            ' Row -1 is the header and the last grid row is refused, so only the other rows load
            ' into the form.
            If e.RowIndex < 0 Or e.RowIndex = dg1.RowCount - 1 Then
                MsgBox("Selection is wrong. Double click on cell")
                Exit Sub
            End If
            vno.Text = dg1.Rows(e.RowIndex).Cells(0).Value.ToString()
            dDat.Text = dg1.Rows(e.RowIndex).Cells(1).Value.ToString()
            ' A Dr row keeps its amount in the seventh column and a Cr row in the sixth, matching
            ' save_Click's postings. Any other marker leaves dAmt unchanged.
            If dg1.Rows(e.RowIndex).Cells(2).Value.ToString() = "Dr" Then
                dAmt.Text = dg1.Rows(e.RowIndex).Cells(6).Value.ToString()
            Else
                If dg1.Rows(e.RowIndex).Cells(2).Value.ToString() = "Cr" Then
                    dAmt.Text = dg1.Rows(e.RowIndex).Cells(5).Value.ToString()
                End If
            End If
            ' The fourth column holds the voucher's other ledger, which dele_Click needs in
            ' recFrom to find the second L table.
            recFrom.Text = dg1.Rows(e.RowIndex).Cells(3).Value.ToString()
            vty.Text = dg1.Rows(e.RowIndex).Cells(4).Value.ToString()
        Catch ex As Exception
            MsgBox("Check Selection." & ex.ToString)
        Finally
        End Try
    End Sub
    '##############################################################################
    Private Sub dg1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentClick

    End Sub
    '================================================================================
    Private Sub recFrom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles recFrom.Click
        Try
            ' The list is narrowed only when the form caption is one of these two titles: to the
            ' Indirect Incomes group, or to ledgers named from Mid Day Meal. Any other caption
            ' keeps the current list.
            If Me.Text = "Others Indirect Incomes" Or Me.Text = "Mid Day Meal A/c" Then
                If Me.Text = "Others Indirect Incomes" Then
                    st = "select * from Ledger  where gName in('Indirect Incomes') order by 2"
                Else
                    st = "select * from Ledger  where LName like 'Mid Day Meal%' order by 2"
                End If
                adp = New OleDb.OleDbDataAdapter(st, cn)
                ds1 = New DataSet
                r = adp.Fill(ds1, "cha")
                recFrom.Items.Clear()
                For i As Integer = 0 To r - 1
                    recFrom.Items.Add(ds1.Tables("cha").Rows(i).Item(1).ToString())
                Next

            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the group and the fourth Ledger column of the chosen counterpart. The Catch shows one
    ''' fixed message whatever the error.
    ''' </summary>
    Private Sub recFrom_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles recFrom.SelectedIndexChanged

        Try
            st = "select * from Ledger where Lname=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", recFrom.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                grp.Text = ds1.Tables("cha").Rows(0).Item(2).ToString()
                gNat.Text = ds1.Tables("cha").Rows(0).Item(3).ToString()
            Else
                MsgBox("Wrong Ledger.")
            End If
        Catch ex As Exception
            MsgBox("Opening Balance not set.")
        End Try
    End Sub

    ''' <summary>
    ''' Clears the entry fields, the radio choices and the grid, then reruns the Load handler to
    ''' refill both ledger lists.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        recFrom.Text = ""
        dAmt.Text = ""
        lna.Text = ""
        dche.Text = ""
        rema.Text = ""
        rd11.Checked = False
        rd22.Checked = False
        ds1 = New DataSet
        dg1.DataSource = ds1
        BankDeposit_Load(sender, e)
    End Sub

    ''' <summary>
    ''' Lists every ledger as a possible counterpart and refills the group list with the distinct
    ''' group names.
    ''' </summary>
    Private Sub showAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles showAll.Click
        Try
            st = "select * from Ledger order by 2"

            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            recFrom.Items.Clear()

            For i As Integer = 0 To r - 1
                recFrom.Items.Add(ds1.Tables("cha").Rows(i).Item(1).ToString())
            Next

            st = "select distinct gName from Ledger order by 1"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            grp.Items.Clear()

            For i As Integer = 0 To r - 1
                grp.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString())
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub lna_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lna.SelectedIndexChanged
        Try
            st = "select * from Ledger where Lname=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", lna.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                lnagrp.Text = ds1.Tables("cha").Rows(0).Item(2).ToString()
            Else
                MsgBox("Wrong Ledger.")
            End If
        Catch ex As Exception
            MsgBox("Opening Balance not set.")
        End Try
    End Sub

    ''' <summary>
    ''' Narrows recFrom to ledgers whose names contain -OD or -C/A, the form
    ''' toAcno_SelectedIndexChanged builds for bank ledgers.
    ''' </summary>
    Private Sub loadLeg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadLeg.Click
        Try
            st = "select * from Ledger  where LName like '%-OD%' or LName like '%-C/A%' order by 2"

            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            recFrom.Items.Clear()

            For i As Integer = 0 To r - 1
                recFrom.Items.Add(ds1.Tables("cha").Rows(i).Item(1).ToString())
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub dban_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dban.Click
        Try
            st = "select BName from BankMaster order by BName"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            dban.Items.Clear()
            For i As Integer = 0 To r - 1
                dban.Items.Add(ds1.Tables("cha").Rows(i).Item(0))
            Next

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the first ledger whose name starts with the chosen bank name as the counterpart,
    ''' appending the wildcard to the parameter. The drop-down list is emptied, and recFrom's text
    ''' stays as it was when nothing matches.
    ''' </summary>
    Private Sub dban_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dban.SelectedIndexChanged
        Try
            st = "select * from Ledger  where LName like ?"

            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", dban.Text & "%")
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            recFrom.Items.Clear()
            If r <> 0 Then
                recFrom.Text = ds1.Tables("cha").Rows(0).Item(1).ToString()
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub creaSunCr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles creaSunCr.Click
        ' Opens a new LedgerEntry form with rIn checked, the recFrom name filled in and the group
        ' set to Indirect Incomes.
        Dim lg As New LedgerEntry()
        lg.rIn.Checked = True
        lg.leg.Text = recFrom.Text
        lg.grp.Text = "Indirect Incomes"
        lg.Show()
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub dNam_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dNam.Click
        ' Refills the deposit names with the distinct AssetName values from DepositsMaster on
        ' every click.
        Try
            st = "select distinct AssetName from DepositsMaster order by AssetName"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            dNam.Items.Clear()
            For i As Integer = 0 To r - 1
                dNam.Items.Add(ds1.Tables("cha").Rows(i).Item(0))
            Next

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the asset numbers (second column) stored under the chosen name.
    ''' </summary>
    Private Sub dNam_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dNam.SelectedIndexChanged
        Try
            st = "select * from DepositsMaster where AssetName=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", dNam.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                dNo.Items.Clear()
                For i As Integer = 0 To r - 1
                    dNo.Items.Add(ds1.Tables("cha").Rows(i).Item(1))
                Next
            Else
                MsgBox("Wrong Name.")
            End If
        Catch ex As Exception
            MsgBox("Opening Balance not set.")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the fourth, fifth, seventh and ninth columns of the chosen asset into amt, dat, atNam
    ''' and Note.
    ''' </summary>
    Private Sub dNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dNo.SelectedIndexChanged
        Dim st As String
        st = "select * from DepositsMaster where AssetName=? and AssetNo=?"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        adp.SelectCommand.Parameters.AddWithValue("?", dNam.Text)
        adp.SelectCommand.Parameters.AddWithValue("?", dNo.Text)
        Dim ds As DataSet = New DataSet
        r = adp.Fill(ds, "cha")
        If r = 0 Then
            MsgBox("Data Not Valid.")
        Else
            amt.Text = ds.Tables("cha").Rows(0).Item(3).ToString()
            dat.Text = ds.Tables("cha").Rows(0).Item(4).ToString()
            atNam.Text = ds.Tables("cha").Rows(0).Item(6).ToString()
            Note.Text = ds.Tables("cha").Rows(0).Item(8).ToString()
        End If
    End Sub

    Private Sub printDepre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printDepre.Click
    End Sub
    ''' <summary>
    ''' Binds the rows of the query held in the shared st to dg1 and shows the count in co, without
    ''' the totals dispVoucher adds.
    ''' </summary>
    Public Sub showGrid(ByVal ss As String)
        Try
            adp = New OleDb.OleDbDataAdapter(st, cn)
            Dim ds As DataSet = New DataSet
            dg1.DataSource = ds
            r = adp.Fill(ds, "cha")
            co.Text = r
            dg1.DataSource = ds
            dg1.DataMember = "cha"
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub showDepre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showDepre.Click
        ' st must be set before showGrid runs, because showGrid builds its adapter from st.
        st = "select * from DepositsItem order by cdate(VDate),VNo"
        showGrid(st)
    End Sub

    ''' <summary>
    ''' Refills the group list with the distinct group names on every click.
    ''' </summary>
    Private Sub grp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp.Click
        st = "select distinct gName  from Ledger order by gName"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")
        grp.Items.Clear()

        For i As Integer = 0 To r - 1
            grp.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString())
        Next

    End Sub

    Private Sub grp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp.SelectedIndexChanged

    End Sub
End Class
