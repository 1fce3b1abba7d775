' Records cash receipts as double-entry postings. The save path gets the next voucher number and
' inserts it into Voucher. It then writes a credit row into the ledger table of the account named
' in lna and a matching debit row into the table of the payer chosen in recFrom, all inside the
' one OleDb transaction held in tran. Each ledger's table is named "L" plus the first column of
' its Ledger row, which LedgerId looks up. Other handlers refill the payer and group lists from
' Ledger, optionally narrowed by dealer address, while dispVoucher reloads a ledger table with
' totals and dele_Click removes a voucher's rows.
Imports System.Data.OleDb
Public Class CashReceive
    Public tnOut As Integer = 0
    ''' <summary>
    ''' Begun in save_Click and reset to Nothing after commit or rollback. VoucherNo and LedgerId
    ''' attach it to their queries, so during a save their reads run inside the open transaction; at
    ''' other times it is Nothing and they run without one.
    ''' </summary>
    Private tran As OleDbTransaction = Nothing
    Private Sub CashReceive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' The opening list holds only ledgers in group 'Sundry Debtors', sorted by the second
            ' column, which is also the column shown.
            st = "select * from Ledger  where gName in('Sundry Debtors') order by 2"
            adp = New OleDbDataAdapter(st, cn)
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            recFrom.Items.Clear()
            ' lna is emptied here but not refilled by this method.
            lna.Items.Clear()
            Dim i As Integer
            For i = 0 To r - 1
                recFrom.Items.Add(ds.Tables("cha").Rows(i).Item(1).ToString)
            Next
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' The next number is one past the highest vNo, e.g. a max of 41 gives 42. An empty Voucher
    ''' table yields a null max whose text is empty, so numbering starts at 1. On an exception a
    ''' message is shown and the function ends without a Return, so it yields 0.
    ''' </summary>
    Function VoucherNo() As Long
        Try
            Dim st As String = "select max(vNo) from Voucher"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Transaction = tran
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            If ds.Tables("cha").Rows(0).Item(0).ToString = "" Then
                Return 1
            Else
                Return CLng(ds.Tables("cha").Rows(0).Item(0) + 1)
            End If
        Catch ex As Exception
            MsgBox("Not Created." + ex.ToString)
        End Try


    End Function
    ''' <summary>
    ''' Returns the first column of the first Ledger row whose Lname equals ln, read through Val so
    ''' non-numeric text becomes 0. No match returns 0, which every caller treats as an invalid
    ''' ledger. An exception also ends with the default 0.
    ''' </summary>
    Function LedgerId(ByVal ln As String) As Integer
        Try


            st = "select * from Ledger  where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", ln)
            adp.SelectCommand.Transaction = tran
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            ' Any nonzero row count counts as True here.
            If r Then
                Return Val(ds.Tables("cha").Rows(0).Item(0).ToString)
            Else
                Return 0
            End If

        Catch ex As Exception
            MsgBox("Not Created." + ex.ToString)
        End Try

    End Function
    ''' <summary>
    ''' Call only after tran is begun. The number it stores in vno.Text is reused by both ledger
    ''' inserts in save_Click, and its errors are rethrown so that save_Click's handler rolls back
    ''' the whole receipt.
    ''' </summary>
    Sub VoucherSave()


        Try

            If cn.State = ConnectionState.Closed Then cn.Open()



            vno.Text = VoucherNo()

            ' Values are positional: the voucher number, then the date text, in Voucher's column
            ' order.
            st = "insert into Voucher values(?,?)"
            cmd = New OleDbCommand(st, cn)
            cmd.Transaction = tran
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.Parameters.AddWithValue("?", dDat.Text)
            r = cmd.ExecuteNonQuery()

        Catch ex As Exception
            Throw
        Finally
        End Try

    End Sub


    ''' <summary>
    ''' With neither radio button checked, the payer list is replaced by every ledger; with one
    ''' checked, the filtered list built by its handlers is kept. The group list is rebuilt in both
    ''' cases.
    ''' </summary>
    Private Sub recFrom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles recFrom.Click
        Try

            Dim i As Integer
            If Not (rd11.Checked Or rd22.Checked) Then
                st = "select * from Ledger order by 2"
                adp = New OleDbDataAdapter(st, cn)
                ds1 = New DataSet
                r = adp.Fill(ds1, "cha")
                recFrom.Items.Clear()

                For i = 0 To r - 1
                    recFrom.Items.Add(ds1.Tables("cha").Rows(i).Item(1).ToString)


                Next
            End If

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

    ''' <summary>
    ''' Copies the 7th, 3rd and 4th columns of the matching Ledger row into the address, group and
    ''' nature fields. Any exception shows the same opening-balance message, whatever its cause.
    ''' </summary>
    Private Sub recFrom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles recFrom.SelectedIndexChanged
        Try

            st = "select * from Ledger where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", recFrom.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r Then

                comAdd.Text = ds1.Tables("cha").Rows(0).Item(6).ToString
                grp.Text = ds1.Tables("cha").Rows(0).Item(2).ToString
                gNat.Text = ds1.Tables("cha").Rows(0).Item(3).ToString

            Else
                MsgBox("Wrong Ledger.")
            End If
        Catch ex As Exception
            MsgBox("Opening Balance not set.")
        End Try

    End Sub

    ''' <summary>
    ''' Lists every ledger and group whatever the radio buttons are set to.
    ''' </summary>
    Private Sub showAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showAll.Click
        Try

            st = "select * from Ledger order by 2"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            recFrom.Items.Clear()

            Dim i As Integer
            For i = 0 To r - 1
                recFrom.Items.Add(ds1.Tables("cha").Rows(i).Item(1).ToString)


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

    ''' <summary>
    ''' Both names and the amount are checked before a transaction is begun, so a failed check
    ''' leaves nothing to roll back. Exit Sub still runs the Finally block, which closes the
    ''' connection.
    ''' </summary>
    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        Try

            Dim id As Integer = 0

            id = LedgerId(lna.Text)
            If id = 0 Then
                MsgBox(lna.Text + " Invalid Ledger.")
                Exit Sub
            Else

            End If
            id = LedgerId(recFrom.Text)
            If id = 0 Then
                MsgBox(recFrom.Text + " Invalid Ledger.")
                Exit Sub
            Else

            End If
            If dAmt.Text = "" Then
                MsgBox("Empty  Amount.")
                Exit Sub
            End If


            If cn.State = ConnectionState.Closed Then cn.Open()
            ' Every statement from here to Commit shares tran, so an exception anywhere undoes the
            ' voucher row and both ledger rows together.
            tran = cn.BeginTransaction()


            VoucherSave()
            id = LedgerId(lna.Text)
            ' Credit row in the receiver's table. In column order it holds the voucher number, the
            ' date, 'Cr', the payer's name, 'Receipt', the amount in the 6th column, 0 in the 7th,
            ' and the remark. Receiving 500 from X writes (vno, date, 'Cr', X, 'Receipt', 500, 0,
            ' remark).
            st = "insert into L" + id.ToString + " values(?,?,'Cr',?,'Receipt',?,0,?)"
            cmd = New OleDbCommand(st, cn)
            cmd.Transaction = tran
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.Parameters.AddWithValue("?", dDat.Text)
            cmd.Parameters.AddWithValue("?", recFrom.Text)
            cmd.Parameters.AddWithValue("?", dAmt.Text)
            cmd.Parameters.AddWithValue("?", rema.Text)
            cmd.ExecuteNonQuery()
            id = LedgerId(recFrom.Text)
            ' Mirror row in the payer's table, naming the receiver as counterpart, with 0 in the
            ' 6th column and the amount in the 7th. The same 500 therefore raises the 6th-column
            ' total of one table and the 7th-column total of the other.
            st = "insert into L" + id.ToString + " values(?,?,'Dr',?,'Receipt',0,?,?)"
            cmd = New OleDbCommand(st, cn)
            cmd.Transaction = tran
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.Parameters.AddWithValue("?", dDat.Text)
            cmd.Parameters.AddWithValue("?", lna.Text)
            cmd.Parameters.AddWithValue("?", dAmt.Text)
            cmd.Parameters.AddWithValue("?", rema.Text)
            cmd.ExecuteNonQuery()
            tran.Commit()
            ' Cleared right after Commit so that a later exception cannot make the Catch roll back
            ' a transaction that is already committed.
            tran = Nothing

            '-----Display
            id = LedgerId(lna.Text)
            ' cdate makes dates sort by calendar rather than as text, and VNo orders vouchers on
            ' the same day.
            st = "select * from L" + id.ToString + " order by cdate(VDate),VNo"
            dispVoucher(st)
            dAmt.Text = ""

        Catch ex As Exception
            ' tran is still Nothing when the failure happens before BeginTransaction.
            If tran IsNot Nothing Then tran.Rollback()
            MsgBox(ex.ToString)
        Finally
            tran = Nothing
            cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Runs the given query, binds the result under table "cha", and writes the row count that Fill
    ''' returned. It sums the 6th and 7th columns through Val, so blanks and text count as 0, and
    ''' the balance is the first total minus the second: 1200 and 450 give "750.00".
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

            Dim dd As Double = 0
            Dim cc As Double = 0
            For i As Integer = 0 To r - 1
                dd = dd + Val(ds.Tables("cha").Rows(i).Item(5).ToString)
                cc = cc + Val(ds.Tables("cha").Rows(i).Item(6).ToString)
            Next

            totD.Text = Format(dd, "0.00")
            totc.Text = Format(cc, "0.00")
            cbal.Text = Format((dd - cc), "0.00")

        Catch ex As Exception
            MsgBox("Not Created." + ex.ToString)
        End Try


    End Sub
    ''' <summary>
    ''' Same loading and binding as dispVoucher, but it totals the 4th and 5th columns and sets no
    ''' balance.
    ''' </summary>
    Sub dispTran(ByVal ss As String)
        Try


            st = ss
            adp = New OleDbDataAdapter(st, cn)
            Dim ds As New DataSet
            dg1.DataSource = ds
            r = adp.Fill(ds, "cha")
            co.Text = r
            dg1.DataSource = ds
            dg1.DataMember = "cha"

            Dim dd As Double = 0
            Dim cc As Double = 0
            For i As Integer = 0 To r - 1
                dd = dd + Val(ds.Tables("cha").Rows(i).Item(3).ToString)
                cc = cc + Val(ds.Tables("cha").Rows(i).Item(4).ToString)
            Next

            totD.Text = Format(dd, "0.00")
            totc.Text = Format(cc, "0.00")

        Catch ex As Exception
            MsgBox("Not Created." + ex.ToString)
        End Try


    End Sub
    ''' <summary>
    ''' The Try block is empty, so a click only closes the connection.
    ''' </summary>
    Private Sub updat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updat.Click
        Try


        Catch ex As Exception
            MsgBox("Delete Error." + ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' An unknown name gives id 0, so the query then targets table "L0".
    ''' </summary>
    Private Sub disp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles disp.Click
        Dim id As Integer = LedgerId(lna.Text)
        st = "select * from L" + id.ToString + " order by cdate(VDate),VNo"
        dispVoucher(st)
    End Sub

    ''' <summary>
    ''' Clicks on a header (negative index) or on the last row are rejected. Otherwise the first
    ''' five cells fill the voucher fields. The amount comes from whichever of the 6th and 7th cells
    ''' is not "0"; if neither is "0", dAmt keeps its old value.
    ''' </summary>
    Private Sub dg1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellClick
        Try
            If e.RowIndex < 0 Or e.RowIndex = (dg1.RowCount - 1) Then
                MsgBox("Selection is wrong. Double click on cell")
                Exit Sub
            End If
            vno.Text = dg1.Rows(e.RowIndex).Cells(0).Value.ToString
            dDat.Text = dg1.Rows(e.RowIndex).Cells(1).Value.ToString
            drcr.Text = dg1.Rows(e.RowIndex).Cells(2).Value.ToString
            recFrom.Text = dg1.Rows(e.RowIndex).Cells(3).Value.ToString
            vty.Text = dg1.Rows(e.RowIndex).Cells(4).Value.ToString
            If dg1.Rows(e.RowIndex).Cells(5).Value.ToString = "0" Then
                dAmt.Text = dg1.Rows(e.RowIndex).Cells(6).Value.ToString
            ElseIf dg1.Rows(e.RowIndex).Cells(6).Value.ToString = "0" Then
                dAmt.Text = dg1.Rows(e.RowIndex).Cells(5).Value.ToString
            End If

        Catch ex As Exception
            MsgBox("Check Selection." + ex.ToString)
        Finally

        End Try
    End Sub

    Private Sub dg1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentClick

    End Sub

    ''' <summary>
    ''' Deletes by voucher number from the payer's table, then the receiver's table, then Voucher,
    ''' without a transaction. Each ledger delete has its own empty Catch, so the Voucher delete
    ''' still runs if one of them fails.
    ''' </summary>
    Private Sub dele_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dele.Click
        Try

            ' Opened here because the deletes below run outside any transaction; the Finally
            ' closes it again.
            If cn.State = ConnectionState.Closed Then cn.Open()
            Dim id As Integer = LedgerId(recFrom.Text)
            Try
                st = "delete from L" + id.ToString + " where vNo=?"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vno.Text)
                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            id = LedgerId(lna.Text)
            Try
                st = "delete from L" + id.ToString + " where vNo=?"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vno.Text)
                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try


            ' Only a failure of this delete reaches the outer message and skips the success
            ' message and refresh.
            st = "delete from Voucher where VNo=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.ExecuteNonQuery()

            MsgBox("Successfully Deleted.")

            '-----Display
            id = LedgerId(lna.Text)
            st = "select * from L" + id.ToString + " order by cdate(VDate),VNo"
            dispVoucher(st)
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        ' Closes the form.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears the entry fields and totals, binds an empty DataSet, then reruns the load handler so
    ''' the payer list is back to Sundry Debtors.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        recFrom.Text = ""
        dAmt.Text = ""
        rema.Text = ""

        co.Text = 0
        totc.Text = "0"
        totD.Text = "0"

        cbal.Text = "0"

        ds1 = New DataSet
        dg1.DataSource = ds1
        CashReceive_Load(sender, e)
    End Sub

    Private Sub rd11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd11.CheckedChanged



    End Sub

    ''' <summary>
    ''' rd11 needs a block chosen first, so the block panel is shown for that choice.
    ''' </summary>
    Private Sub rd11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd11.Click
        PanBlock.Visible = True

        MsgBox("Select Block At First")
    End Sub

    Private Sub blo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles blo.Click
        ' Each distinct address of a 'M.R.Dealer' ledger becomes one block choice.
        st = "select distinct address  from Ledger where gName='M.R.Dealer' order by address"
        adp = New OleDbDataAdapter(st, cn)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")

        blo.Items.Clear()
        Dim i As Integer
        For i = 0 To r - 1
            blo.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)
        Next
    End Sub

    Private Sub blo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles blo.SelectedIndexChanged
        ' The query selects only LName, so the name is read from column 0 here, not column 1 as in
        ' the other list fills.
        st = "select LName  from Ledger where Address=? and gName='M.R.Dealer' order by  LName"
        adp = New OleDbDataAdapter(st, cn)
        adp.SelectCommand.Parameters.AddWithValue("?", blo.Text)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")

        recFrom.Items.Clear()

        Dim i As Integer
        For i = 0 To r - 1
            recFrom.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)

        Next
    End Sub

    Private Sub rd22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd22.CheckedChanged

    End Sub



    Private Sub rd22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd22.Click
        ' Hides the block panel, lists every ledger outside 'M.R.Dealer', and clears the selection
        ' so no dealer name stays on screen.
        PanBlock.Visible = False

        st = "select LName  from Ledger where gName<>'M.R.Dealer' order by LName"
        adp = New OleDbDataAdapter(st, cn)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")

        recFrom.Items.Clear()

        Dim i As Integer
        For i = 0 To r - 1
            recFrom.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)

        Next
        recFrom.Text = ""
        grp.Text = ""
        gNat.Text = ""

    End Sub

    Private Sub creaSunCr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles creaSunCr.Click
        ' Opens a LedgerEntry form prefilled with the current payer name and group 'Sundry
        ' Debtors', with rIn checked and its updat button hidden.
        Dim kz As New LedgerEntry
        kz.rIn.Checked = True
        kz.leg.Text = recFrom.Text
        kz.grp.Text = "Sundry Debtors"
        kz.updat.Visible = False
        kz.Show()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try

            ' Lists every ledger and group, whatever the radio buttons are set to.
            st = "select * from Ledger order by 2"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            recFrom.Items.Clear()

            Dim i As Integer
            For i = 0 To r - 1
                recFrom.Items.Add(ds1.Tables("cha").Rows(i).Item(1).ToString)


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

    Private Sub lna_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lna.SelectedIndexChanged

    End Sub
End Class
