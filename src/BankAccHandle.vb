' Manages bank accounts. Each account is kept in three places: a BankMaster row, a Ledger row, and
' a transaction table whose name is "L" followed by the ledger ID. Saving builds all three, and
' deleting removes all three plus any entries naming the account in the Cash ledger's table.
' Picking a bank in bna lists its account numbers, and picking an account (or clicking a row of
' dg1) fills the form; the statement button then turns the selected account's entries into the
' LedgerPrint work table and opens RepotPRINT. The handlers share cn, adp, cmd, st and r. Those
' that open cn close it in Finally, and OleDbDataAdapter.Fill opens and closes a closed connection
' on its own, so the lookup helpers work with cn open or closed.
Imports System.Data.OleDb
Public Class BankAccHandle
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Puts one more than the highest Ledger IDno into idno, so bank accounts share numbering with
    ''' every other ledger. For example, a max of 41 gives 42. On an empty table MAX returns null,
    ''' whose ToString is "", so numbering starts at 1.
    ''' </summary>
    Public Sub nextLedgerNo()
        Dim ss As String
        ss = "select max(IDno) from Ledger"
        adp = New OleDbDataAdapter(ss, cn)
        ds1 = New DataSet()
        r = adp.Fill(ds1, "cha")
        If ds1.Tables("cha").Rows(0).Item(0).ToString = "" Then
            idno.Text = 1
        Else
            Dim mx As Integer = ds1.Tables("cha").Rows(0).Item(0) + 1
            idno.Text = mx
        End If

    End Sub

    ''' <summary>
    ''' The steps run in this order: validate the inputs, take the next ID, insert the BankMaster
    ''' row, insert the Ledger row, create the L table, then show the new row. They are not wrapped
    ''' in a transaction, so a failure partway leaves the earlier rows in place. Any exception is
    ''' reported with the same "already present" text plus its details.
    ''' </summary>
    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save.Click
        Try
            If bna.Text = "" Or bacno.Text = "" Or toBal.Text = "" Then
                MsgBox("Empty Data.")
                Exit Sub
            End If
            If rd1.Checked = False And rd2.Checked = False Then
                MsgBox("A/c Type Not Choosen.")
                Exit Sub
            End If

            ' This overwrites any ID loaded by picking an existing account, so Save always creates
            ' a new account and never updates one.
            nextLedgerNo()
            If idno.Text = "" Then
                MsgBox("Bank Not Selected.")
                Exit Sub
            End If
            Dim lno As Integer = Integer.Parse(idno.Text)
            ' The invariant culture requires '.' as the decimal point, as in "1500.50". A comma
            ' decimal or non-numeric text throws and lands in the Catch before anything is
            ' written.
            Dim openAmt As Double = Double.Parse(toBal.Text, Globalization.CultureInfo.InvariantCulture)
            If cn.State = ConnectionState.Closed Then cn.Open()
            Dim ct As String = ""
            ' rd1 means OD and rd2 means C/A. The code becomes part of the ledger name; for
            ' example, bank "City", account "123" and rd2 give "City-C/A, 123". accState_Click
            ' later looks for "C/A" or "OD" in this name to title the report, and
            ' bacno_SelectedIndexChanged rebuilds the same format.
            If rd1.Checked = True Then
                ct = "OD"
            ElseIf rd2.Checked = True Then
                ct = "C/A"
            Else
                MsgBox("A/c Type Not Selected.")
                Exit Sub
            End If
            leg.Text = bna.Text & "-" & ct & ", " & bacno.Text

            ' OleDb fills the ? markers by position in the order the parameters are added, not by
            ' name, so the seven AddWithValue calls must stay in column order. The eighth column
            ' is fixed as an empty string.
            st = "insert into BankMaster values(?,?,?,?,?,?,?,'')"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@IdNo", lno)
            cmd.Parameters.AddWithValue("@LName", leg.Text)
            cmd.Parameters.AddWithValue("@AType", ct)
            cmd.Parameters.AddWithValue("@BName", bna.Text)
            cmd.Parameters.AddWithValue("@BAddress", badd.Text)
            cmd.Parameters.AddWithValue("@AcNo", bacno.Text)
            cmd.Parameters.AddWithValue("@ODate", bDat.Text)
            cmd.ExecuteNonQuery()
            ' Ledger column positions: 0 ID, 1 name, 2 group, 3 group type, 4 the literal '0', 5
            ' bank, 6 address, 7 date, 8 opening amount, 9 zero, 10 remark. accState_Click and
            ' bacno_SelectedIndexChanged read 4, 7, 8 and 9 by these positions. C/A accounts go
            ' under assets; every other type goes under current liabilities.
            If ct = "C/A" Then
                st = "insert into Ledger values(?,?,'Cash & Bank Balances','Assets','0',?,?,?,?,0,?)"
            Else
                st = "insert into Ledger values(?,?,'Current Liabilities','Liabilities','0',?,?,?,?,0,?)"
            End If

            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@IDno", lno)
            cmd.Parameters.AddWithValue("@LName", leg.Text)
            cmd.Parameters.AddWithValue("@BName", bna.Text)
            cmd.Parameters.AddWithValue("@BAddress", badd.Text)
            cmd.Parameters.AddWithValue("@ODate", bDat.Text)
            cmd.Parameters.AddWithValue("@OpenBal", openAmt)
            cmd.Parameters.AddWithValue("@Remark", rema.Text)
            cmd.ExecuteNonQuery()

            ' ID 42 gives table L42. Because lno is an Integer, the table name holds only digits.
            ' Debit and Credit are the sixth and seventh columns, and dispVoucher and
            ' accState_Click read them by index 5 and 6.
            st = "Create table L" & lno & "(vNo number primary key,vDate Text,DrCr Text,Lname Text,vType Text,Debit Number,Credit Number,Remark Text)"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            MsgBox("Bank Successfully Created")
            st = "select * from BankMaster where IdNo=" & lno
            dispId(st)
            bna.Text = ""


        Catch ex As Exception
            MsgBox("Bank Data already present." & ex.ToString)
        Finally
            cn.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Takes the next voucher number into vno and inserts a Voucher row with bDat's text. It opens
    ''' cn first, so VoucherNo's Fill runs on the open connection, and Finally closes it.
    ''' </summary>
    Public Sub VoucherSave()

        Try

            If cn.State = ConnectionState.Closed Then cn.Open()
            vno.Text = VoucherNo()
            st = "insert into Voucher values(" & vno.Text & ",'" & bDat.Text & "')"
            cmd = New OleDbCommand(st, cn)
            r = cmd.ExecuteNonQuery()


        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Returns MAX(vNo)+1, or 1 for an empty table. On an exception it shows the message and falls
    ''' through, so the function returns 0, the default Long.
    ''' </summary>
    Public Function VoucherNo() As Long

        Try
            Dim ss As String
            ss = "select max(vNo) from Voucher"
            adp = New OleDbDataAdapter(ss, cn)
            Dim ds As New DataSet()
            r = adp.Fill(ds, "cha")
            If ds.Tables("cha").Rows(0).Item(0).ToString = "" Then
                Return 1
            Else
                Dim mx As Long = ds.Tables("cha").Rows(0).Item(0) + 1
                Return mx
            End If

        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Runs the given query, binds dg1 to the resulting "cha" table, and shows in co1 the row count
    ''' that Fill returns.
    ''' </summary>
    Public Sub dispId(ByVal ss As String)
        Try
            st = ss
            adp = New OleDbDataAdapter(st, cn)
            Dim ds As New DataSet()
            r = adp.Fill(ds, "cha")
            co1.Text = r
            dg1.DataSource = ds
            dg1.DataMember = "cha"
        Catch ex As Exception
            MsgBox("Commodity Not Created." & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the first column of the first Ledger row whose name matches exactly, passed through
    ''' Val so that text which is not a number gives 0. When there is no match, r is 0, which the If
    ''' treats as False, so it warns and returns 0. An exception also ends with 0, and callers treat
    ''' 0 as not found.
    ''' </summary>
    Public Function LedgerId(ByVal ln As String) As Integer

        Try
            st = "select * from Ledger  where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Lname", ln)
            Dim ds As New DataSet()
            r = adp.Fill(ds, "cha")
            If r Then
                Return Val(ds.Tables("cha").Rows(0).Item(0).ToString)

            Else
                MsgBox("Invalid Ledger-" & ln)
                Return 0
            End If

        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Binds dg2 to the query's rows and totals columns 5 and 6 (Debit and Credit in an L table).
    ''' Val turns blanks into 0. For example, debits 500 and 200 with a credit of 300 show 700.00,
    ''' 300.00 and a balance of 400.00.
    ''' </summary>
    Public Sub dispVoucher(ByVal ss As String)
        Try

            st = ss
            adp = New OleDbDataAdapter(st, cn)
            Dim ds As New DataSet()
            dg2.DataSource = ds
            r = adp.Fill(ds, "cha")
            co2.Text = r
            dg2.DataSource = ds
            dg2.DataMember = "cha"
            Dim totD As Double = 0
            Dim totc As Double = 0
            For i As Integer = 0 To r - 1
                totD = totD + Val(ds.Tables("cha").Rows(i).Item(5).ToString)
                totc = totc + Val(ds.Tables("cha").Rows(i).Item(6).ToString)
            Next
            Me.totD.Text = Format(totD, "0.00")
            Me.totc.Text = Format(totc, "0.00")
            cbal.Text = Format(totD - totc, "0.00")
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Sub
    Private Sub BankAccHandle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub disp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles disp.Click
        st = "select * from BankMaster order by BName"
        dispId(st)
    End Sub


    ''' <summary>
    ''' Builds a statement for the ledger named in leg between dp1 and dp2. It shows the entries in
    ''' dg2, refills LedgerPrint from the L table, then stamps the period, heading, opening balance,
    ''' closing balance and remark on every LedgerPrint row before opening RepotPRINT.
    ''' </summary>
    Private Sub accState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles accState.Click
        Try

            If leg.Text = "" Then
                MsgBox("Select Ledger  Name.")
                Exit Sub
            End If
            Dim lid As Integer = LedgerId(leg.Text)
            If lid = 0 Then
                MsgBox("Select Ledger Correctly.")
                Exit Sub
            End If
            idno.Text = lid

            ' vDate is text, so cdate converts both sides and the filter and sort go by date, not
            ' alphabetically. BETWEEN includes both end dates.
            st = "select * from L" & lid & " where cdate(vDate) between cdate('" & dp1.Text & "') and cdate('" & dp2.Text & "')  " & _
                "order by cdate(vDate)"
            dispVoucher(st)

            If cn.State = ConnectionState.Closed Then cn.Open()
            ' LedgerPrint is a shared work table that is emptied on every run, so it only ever
            ' holds the latest statement.
            st = "delete from LedgerPrint"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

            st = "insert into LedgerPrint SELECT * from L" & lid & _
                " where cdate(vDate) between cdate('" & dp1.Text & "') and cdate('" & dp2.Text & "')  " & _
                "order by cdate(vDate)"

            cmd = New OleDbCommand(st, cn)
            r = cmd.ExecuteNonQuery()
            ' With no entries in range, a zero placeholder row dated dp2 is added. The UPDATE
            ' statements below have no WHERE clause and change only rows that exist, so without
            ' this row the period and balances would be stored nowhere.
            If r = 0 Then
                st = "insert into LedgerPrint(vNo,vDate,DrCr,Lname,vType,Debit,Credit,Remark) values(0,'" & dp2.Text & _
                    "','','','',0,0,'')"
                cmd = New OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()


            End If
            st = "update LedgerPrint set Period='" & dp1.Text & " To " & dp2.Text & "'"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            Dim headLedger As String
            ' Names containing "C/A", "OD" or "Cash" (case-sensitive) become "<name> Book" with a
            ' blank Type; any other ledger is titled "Ledger Account".
            If leg.Text.Contains("C/A") Or leg.Text.Contains("OD") Or leg.Text.Contains("Cash") = True Then
                st = "update LedgerPrint set HeadLedger=?,Type=''"
                headLedger = leg.Text & " Book"
            Else
                st = "update LedgerPrint set HeadLedger=?,Type='Ledger Account'"
                headLedger = leg.Text
            End If

            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@HeadLedger", headLedger)
            cmd.ExecuteNonQuery()
            Dim ds As New DataSet()
            Dim od As Double = 0
            Dim odc As Double = 0
            Dim ob As String = ""


            ' Reads the stored opening figures: column 8 into od, column 9 into odc, and column 4
            ' into ob, which Save writes as '0'. If no row matches, all three keep their defaults.
            ' A blank in column 8 or 9 fails the conversion to Double and jumps to the outer
            ' Catch.
            st = "select * from Ledger where LName=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@LName", leg.Text)
            Dim ds5 As New DataSet()
            r = adp.Fill(ds5, "cha")
            If r Then
                Dim ob2 As String = ds5.Tables("cha").Rows(0).Item(7).ToString
                od = ds5.Tables("cha").Rows(0).Item(8).ToString
                odc = ds5.Tables("cha").Rows(0).Item(9).ToString
                ob = ds5.Tables("cha").Rows(0).Item(4).ToString
            End If
            ds = New DataSet()

            ' The balance brought forward is the sum of all entries dated before dp1 plus the
            ' stored opening figures. For example, earlier debits of 1000, credits of 400 and od 0
            ' give openbal 600.
            st = "SELECT * from L" & lid & " where cdate(vDate)< cdate('" & dp1.Text & "')"
            adp = New OleDbDataAdapter(st, cn)
            r = adp.Fill(ds, "INV")

            Dim tdr As Double = 0
            Dim tcr As Double = 0
            For i As Integer = 0 To r - 1

                tdr = tdr + Val(ds.Tables("INV").Rows(i).Item(5).ToString)
                tcr = tcr + Val(ds.Tables("INV").Rows(i).Item(6).ToString)

            Next
            tdr = tdr + od
            tcr = tcr + odc

            Dim openbal As Double = tdr - tcr
            ' The sign is reversed when grp's text contains "Expenses".
            If grp.Text.Contains("Expenses") = True Then openbal = -openbal

            ' A positive openbal is written as 'Cr' with the amount in OpenDebit; zero or negative
            ' is written as 'Dr' with the absolute value in OpenCredit. For example, 600 gives
            ' 'Cr' with OpenDebit 600, and -250 gives 'Dr' with OpenCredit 250.
            If openbal > 0 Then
                st = "update LedgerPrint set OpenDate='" & dp1.Text & "',OpenDrCr='Cr',OpenDebit=" & openbal & ",OpenCredit=0"
            Else
                st = "update LedgerPrint set OpenDate='" & dp1.Text & "',OpenDrCr='Dr',OpenDebit=0,OpenCredit=" & Math.Abs(openbal)

            End If
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

            'new code for opening balance
            od = 0
            odc = 0
            Try

                ' This matches only when the ledger's OpenDate is on or after dp1. In that case
                ' the stored figures replace the computed brought-forward values and the ledger's
                ' own date is used. For example, od 1500 and odc 0 give 'Cr' with OpenDebit 1500,
                ' and od 200 with odc 700 give 'Dr' with OpenCredit 500. Errors here are shown but
                ' do not stop the statement.
                st = "select * from Ledger where LName=? and cdate('" & dp1.Text & "')<=cdate(OpenDate) "
                adp = New OleDbDataAdapter(st, cn)
                adp.SelectCommand.Parameters.AddWithValue("@LName", leg.Text)
                ds5 = New DataSet()
                r = adp.Fill(ds5, "cha")
                If r Then
                    Dim ob2 As String = ds5.Tables("cha").Rows(0).Item(7).ToString
                    od = ds5.Tables("cha").Rows(0).Item(8).ToString
                    odc = ds5.Tables("cha").Rows(0).Item(9).ToString
                    If od = 0 And odc <> 0 Then
                        st = "update LedgerPrint set OpenDate='" & ob2 & "',OpenDrCr='Dr',OpenDebit=0,OpenCredit=" & odc
                    ElseIf odc = 0 And od <> 0 Then
                        st = "update LedgerPrint set OpenDate='" & ob2 & "',OpenDrCr='Cr',OpenDebit=" & od & ",OpenCredit=0"
                    ElseIf odc = 0 And od = 0 Then
                        st = "update LedgerPrint set OpenDate='" & ob2 & "',OpenDrCr='',OpenDebit=0,OpenCredit=0"
                    ElseIf od - odc > 0 Then
                        st = "update LedgerPrint set OpenDate='" & ob2 & "',OpenDrCr='Cr',OpenDebit=" & (od - odc) & ",OpenCredit=0"
                    Else
                        st = "update LedgerPrint set OpenDate='" & ob2 & "',OpenDrCr='Dr',OpenDebit=0,OpenCredit=" & Math.Abs(od - odc)
                    End If
                    cmd = New OleDbCommand(st, cn)
                    cmd.ExecuteNonQuery()
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
            ds = New DataSet()
            ' Sums Debit and Credit over every LedgerPrint row, then adds the first row's columns
            ' 13 and 14. The empty Catch keeps whatever was summed before an error, such as
            ' Rows(0) failing on an empty table.
            st = "select * from LedgerPrint order by cdate(vDate)"
            stPrint = st
            adp = New OleDbDataAdapter(st, cn)
            r = adp.Fill(ds, "INV")
            Dim td As Double = 0
            Dim tc As Double = 0
            Try
                For i As Integer = 0 To r - 1

                    td = td + Val(ds.Tables("INV").Rows(i).Item(5).ToString)
                    tc = tc + Val(ds.Tables("INV").Rows(i).Item(6).ToString)


                Next
                td = td + Val(ds.Tables("INV").Rows(0).Item(13).ToString)
                tc = tc + Val(ds.Tables("INV").Rows(0).Item(14).ToString)
            Catch ex As Exception
            End Try
            ' A positive td minus tc is written as 'Dr' with the amount in CloseCredit; otherwise
            ' it is 'Cr' with the amount in CloseDebit. For example, td 2100 and tc 900 give 1200,
            ' so 'Dr' with CloseCredit 1200.
            Dim openclose As Double = td - tc
            If openclose > 0 Then
                st = "update LedgerPrint set CloseDrCr='Dr',CloseDebit=0,CloseCredit=" & Math.Abs(openclose)
            Else
                st = "update LedgerPrint set CloseDrCr='Cr',CloseDebit=" & Math.Abs(openclose) & ",CloseCredit=0"
            End If
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            ' The closing amount is added to or subtracted from Val(ob). With ob '0', as Save
            ' stores it, -300 gives "Available Balance=-300". The text overwrites Remark on every
            ' row.
            Dim bal As String = ""
            If openclose > 0 Then
                bal = "Available Balance=" & Val(ob) + Math.Abs(openclose)
            Else
                bal = "Available Balance=" & Val(ob) - Math.Abs(openclose)
            End If
            st = "update LedgerPrint set Remark='" & bal & "'"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            ' Type and stPrint are set before RepotPRINT is created and shown. This second stPrint
            ' value, which adds Lname to the sort, replaces the one set earlier.
            Type = "Ledger"
            st = "select * from LedgerPrint order by cdate(vDate),Lname"
            stPrint = st
            Dim rp As New RepotPRINT
            rp.Show()


        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, deletes the BankMaster row, the Ledger row, the L table, and the Cash
    ''' ledger's entries whose Lname equals leg. Each step has its own empty Catch, so one failure
    ''' does not stop the others, and the success message appears either way. idno and leg must
    ''' refer to the same account, which loading from dg1 or bacno ensures.
    ''' </summary>
    Private Sub dele_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dele.Click
        Try

            If idno.Text = "" Then
                MsgBox("Bank Not Selected.")
                Exit Sub
            End If
            If MessageBox.Show("Confirm Delete? All Transactions will be deleted.", "Delete", MessageBoxButtons.YesNo, _
                              MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            If cn.State = ConnectionState.Closed Then cn.Open()
            Try
                Dim delId As Integer = Integer.Parse(idno.Text)
                st = "delete from BankMaster where IdNo=?"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("@IdNo", delId)
                cmd.ExecuteNonQuery()

            Catch ex As Exception

            End Try

            Try
                st = "delete from Ledger where IDno=?"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("@IDno", Integer.Parse(idno.Text))
                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            Try
                ' Integer.Parse rebuilds the same digits-only name that Save used to create the
                ' table.
                st = "drop table L" & Integer.Parse(idno.Text)
                cmd = New OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            Try
                Dim lid As Integer = LedgerId("Cash")
                st = "delete from L" & lid & " where Lname=?"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("@Lname", leg.Text)
                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            MsgBox(" Successfully Deleted.")
            st = "select * from BankMaster order by BName"
            dispId(st)


        Catch ex As Exception
            MsgBox("Delete Error." & ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Ignores header clicks (index -1) and the grid's last row. Otherwise it copies the cells in
    ''' BankMaster column order: 0 ID, 1 ledger name, 2 type, 3 bank, 4 address, 5 account number, 6
    ''' date. A type other than OD or C/A leaves both radio buttons as they were.
    ''' </summary>
    Private Sub dg1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellClick
        Try
            If e.RowIndex < 0 Or e.RowIndex = dg1.RowCount - 1 Then
                MsgBox("Selection is wrong. Double click on cell")
                Exit Sub
            End If
            idno.Text = dg1.Rows(e.RowIndex).Cells(0).Value
            leg.Text = dg1.Rows(e.RowIndex).Cells(1).Value
            If dg1.Rows(e.RowIndex).Cells(2).Value = "OD" Then
                rd1.Checked = True
            End If
            If dg1.Rows(e.RowIndex).Cells(2).Value = "C/A" Then
                rd2.Checked = True
            End If
            bna.Text = dg1.Rows(e.RowIndex).Cells(3).Value
            badd.Text = dg1.Rows(e.RowIndex).Cells(4).Value
            bacno.Text = dg1.Rows(e.RowIndex).Cells(5).Value
            bDat.Text = dg1.Rows(e.RowIndex).Cells(6).Value


        Catch ex As Exception
            MsgBox("Check Selection." & ex.ToString)
        Finally

        End Try
    End Sub

    Private Sub dg1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentClick

    End Sub


    ''' <summary>
    ''' Refills the bank list on every click. BankMaster has one row per account, so a bank with
    ''' several accounts appears once for each.
    ''' </summary>
    Private Sub bna_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bna.Click
        Try
            st = "select BName from BankMaster order by BName"

            adp = New OleDbDataAdapter(st, cn)

            ds1 = New DataSet()

            r = adp.Fill(ds1, "cha")
            bna.Items.Clear()
            For i As Integer = 0 To r - 1

                bna.Items.Add(ds1.Tables("cha").Rows(i).Item(0))
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the account numbers (column 5) of every account under the chosen bank name, for
    ''' bacno_SelectedIndexChanged to use. Any exception shows the same fixed message.
    ''' </summary>
    Private Sub bna_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bna.SelectedIndexChanged
        Try
            st = "select * from BankMaster where BName=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@BName", bna.Text)

            ds1 = New DataSet()

            r = adp.Fill(ds1, "cha")
            If r Then
                bacno.Items.Clear()
                For i As Integer = 0 To r - 1

                    bacno.Items.Add(ds1.Tables("cha").Rows(i).Item(5))
                Next
            Else
                MsgBox("Wrong Bank Name.")
            End If
        Catch ex As Exception
            MsgBox("Opening Balance not set.")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the account that matches both bank and number, then rebuilds leg in the format Save
    ''' uses so that LedgerId finds it. It then puts Ledger column 8, the opening amount Save
    ''' stored, into toBal. A missing Ledger row makes Rows(0) throw, which is caught and shown.
    ''' </summary>
    Private Sub bacno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bacno.SelectedIndexChanged
        Try
            Dim ss As String = "select * from BankMaster where BName=? and AcNo=?"
            adp = New OleDbDataAdapter(ss, cn)
            adp.SelectCommand.Parameters.AddWithValue("@BName", bna.Text)
            adp.SelectCommand.Parameters.AddWithValue("@AcNo", bacno.Text)

            Dim ds As New DataSet()

            r = adp.Fill(ds, "cha")
            If r = 0 Then MsgBox("Bnak Data Not Valid.") : Exit Sub
            badd.Text = ds.Tables("cha").Rows(0).Item(4).ToString
            idno.Text = ds.Tables("cha").Rows(0).Item(0).ToString
            bDat.Text = ds.Tables("cha").Rows(0).Item(6).ToString
            If ds.Tables("cha").Rows(0).Item(2).ToString = "OD" Then
                rd1.Checked = True
                leg.Text = bna.Text & "-OD, " & bacno.Text
            ElseIf ds.Tables("cha").Rows(0).Item(2).ToString = "C/A" Then
                rd2.Checked = True
                leg.Text = bna.Text & "-C/A, " & bacno.Text
            Else
                MsgBox("A/C Type Not Given.")
                Exit Sub
            End If
            ss = "select * from Ledger where IDno=?"
            adp = New OleDbDataAdapter(ss, cn)
            adp.SelectCommand.Parameters.AddWithValue("@IDno", Integer.Parse(idno.Text))

            ds = New DataSet()

            r = adp.Fill(ds, "cha")

            toBal.Text = ds.Tables("cha").Rows(0).Item(8).ToString

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Resets idno to "0", not "", so dele_Click's empty check passes. bDat and rema are left
    ''' unchanged.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        bna.Text = ""
        leg.Text = ""
        bacno.Text = ""
        badd.Text = ""
        toBal.Text = "0"
        idno.Text = "0"
    End Sub

    ''' <summary>
    ''' Panel2 is shown for OD accounts and hidden by rd2 for C/A accounts.
    ''' </summary>
    Private Sub rd1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd1.CheckedChanged
        Panel2.Visible = True
    End Sub

    Private Sub rd2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd2.CheckedChanged
        Panel2.Visible = False
    End Sub

    ''' <summary>
    ''' Writes loanA into HeadType of the Ledger row named by leg. The affected-row count is
    ''' ignored, so a name that matches nothing still reports success.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()
            st = "update  Ledger  set HeadType=? where LName=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@HeadType", loanA.Text)
            cmd.Parameters.AddWithValue("@LName", leg.Text)
            cmd.ExecuteNonQuery()
            MsgBox(" Successfully Ledger Updated.")
        Catch ex As Exception
            MsgBox("Wrong Data Input." & Environment.NewLine & ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
End Class
