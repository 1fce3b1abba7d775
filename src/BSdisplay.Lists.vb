' Keeps four lists of ledger name and amount in the BSLoan, BSLiability, BSSecurity and BSBank
' tables, each shown in its own grid (dg2, dg3, dg4, dg5) with a ledger picker and an amount box.
' Picking a ledger fills its amount box from CreditBalance or DebitBalance, which combine that
' ledger's opening figures with its L<id> table. Clicking a grid row copies that ledger and amount
' back into the boxes. The Add and Remove buttons insert or delete by ledger and then reload the
' grid, while reset rebuilds all four tables and several totals from the first row of BSpint. The
' database handlers share the form-level connection cn and the fields st, cmd, adp and r, so each
' one opens cn when it is closed and closes it at the end.
Partial Public Class BSdisplay
    Inherits System.Windows.Forms.Form

    Private Sub dg3_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg3.CellContentClick

    End Sub

    ''' <summary>
    ''' Copies the clicked row's first two cells (ledger, amount) into lAc and lAmt, so LoanRemo can
    ''' delete that ledger or LoanAdd can insert it again. Header clicks (row -1) and the grid's
    ''' last row are ignored. A cell whose Value is Nothing makes ToString throw, and that error
    ''' goes to the message box.
    ''' </summary>
    Private Sub dg2_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg2.CellClick
        Try
            If e.RowIndex < 0 Or e.RowIndex = dg2.RowCount - 1 Then
                Exit Sub
            End If
            lAc.Text = dg2.Rows(e.RowIndex).Cells.Item(0).Value.ToString()
            lAmt.Text = dg2.Rows(e.RowIndex).Cells.Item(1).Value.ToString()

        Catch ex As Exception
            MsgBox("Check Selection." & ex.ToString)
        End Try
    End Sub

    Private Sub dg2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg2.CellContentClick

    End Sub

    ''' <summary>
    ''' Same pattern as dg2_CellClick, feeding OutAc and OutAmt for LiabAdd and LiabRemo.
    ''' </summary>
    Private Sub dg3_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg3.CellClick
        Try
            If e.RowIndex < 0 Or e.RowIndex = dg3.RowCount - 1 Then
                Exit Sub
            End If
            OutAc.Text = dg3.Rows(e.RowIndex).Cells.Item(0).Value.ToString()
            OutAmt.Text = dg3.Rows(e.RowIndex).Cells.Item(1).Value.ToString()

        Catch ex As Exception
            MsgBox("Check Selection." & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as dg2_CellClick, feeding SecAc and SecAmt for DepoAdd and DepoRemo.
    ''' </summary>
    Private Sub dg4_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg4.CellClick
        Try
            If e.RowIndex < 0 Or e.RowIndex = dg4.RowCount - 1 Then
                Exit Sub
            End If
            SecAc.Text = dg4.Rows(e.RowIndex).Cells.Item(0).Value.ToString()
            SecAmt.Text = dg4.Rows(e.RowIndex).Cells.Item(1).Value.ToString()

        Catch ex As Exception
            MsgBox("Check Selection." & ex.ToString)
        Finally

        End Try
    End Sub

    Private Sub dg4_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg4.CellContentClick

    End Sub

    ''' <summary>
    ''' Same pattern as dg2_CellClick, feeding BankAc and BankAmt for BankAdd and BankRemo.
    ''' </summary>
    Private Sub dg5_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg5.CellClick
        Try
            If e.RowIndex < 0 Or e.RowIndex = dg5.RowCount - 1 Then
                Exit Sub
            End If
            BankAc.Text = dg5.Rows(e.RowIndex).Cells.Item(0).Value.ToString()
            BankAmt.Text = dg5.Rows(e.RowIndex).Cells.Item(1).Value.ToString()

        Catch ex As Exception
            MsgBox("Check Selection." & ex.ToString)
        Finally

        End Try
    End Sub

    Private Sub dg5_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg5.CellContentClick

    End Sub


    ''' <summary>
    ''' Inserts the lAc/lAmt pair as a new BSLoan row and then reloads dg2 from the table. OleDb
    ''' binds the ? markers by position, so the parameters must be added in the table's column order
    ''' (ledger, then amount). The names passed with them are not used for matching.
    ''' </summary>
    Private Sub LoanAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoanAdd.Click
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            st = "insert into BSLoan values(?, ?)"

            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Ledger", lAc.Text)
            ' CDbl throws on blank or non-numeric text; the catch below then leaves the insert
            ' undone and reports the error.
            cmd.Parameters.AddWithValue("@Amount", CDbl(lAmt.Text))
            cmd.ExecuteNonQuery()

            st = "select * from BSLoan"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            Dim dsi As New DataSet
            ' The grid is pointed at the empty DataSet before Fill, and again afterwards with
            ' DataMember "cha", which picks the filled table to display.
            dg2.DataSource = dsi
            r = adp.Fill(dsi, "cha")
            dg2.DataSource = dsi
            dg2.DataMember = "cha"

        Catch ex As Exception
            MsgBox("Entry not saved." & ex.ToString)
        Finally
            ' Runs after success or failure, so cn ends up closed whichever way the handler exits.
            cn.Close()
        End Try
    End Sub



    ''' <summary>
    ''' Same insert-then-reload sequence as LoanAdd, for BSLiability and dg3. A non-numeric OutAmt
    ''' makes CDbl throw before ExecuteNonQuery, so nothing is inserted.
    ''' </summary>
    Private Sub LiabAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LiabAdd.Click
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            st = "insert into BSLiability values(?, ?)"

            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Ledger", OutAc.Text)
            cmd.Parameters.AddWithValue("@Amount", CDbl(OutAmt.Text))
            cmd.ExecuteNonQuery()

            st = "select * from BSLiability"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            Dim dsi As New DataSet
            dg3.DataSource = dsi
            r = adp.Fill(dsi, "cha")
            dg3.DataSource = dsi
            dg3.DataMember = "cha"

        Catch ex As Exception
            MsgBox("Entry not saved." & ex.ToString)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Same insert-then-reload sequence as LoanAdd, for BSSecurity and dg4, using SecAc and SecAmt.
    ''' </summary>
    Private Sub DepoAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepoAdd.Click
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            st = "insert into BSSecurity values(?, ?)"

            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Ledger", SecAc.Text)
            cmd.Parameters.AddWithValue("@Amount", CDbl(SecAmt.Text))
            cmd.ExecuteNonQuery()

            st = "select * from BSSecurity"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            Dim dsi As New DataSet
            dg4.DataSource = dsi
            r = adp.Fill(dsi, "cha")
            dg4.DataSource = dsi
            dg4.DataMember = "cha"

        Catch ex As Exception
            MsgBox("Entry not saved." & ex.ToString)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Same insert-then-reload sequence as LoanAdd, for BSBank and dg5, using BankAc and BankAmt.
    ''' </summary>
    Private Sub BankAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BankAdd.Click
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            st = "insert into BSBank values(?, ?)"

            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Ledger", BankAc.Text)
            cmd.Parameters.AddWithValue("@Amount", CDbl(BankAmt.Text))
            cmd.ExecuteNonQuery()

            st = "select * from BSBank"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            Dim dsi As New DataSet
            dg5.DataSource = dsi
            r = adp.Fill(dsi, "cha")
            dg5.DataSource = dsi
            dg5.DataMember = "cha"

        Catch ex As Exception
            MsgBox("Entry not saved." & ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every BSLoan row whose Ledger equals lAc's text, then reloads dg2. The amount box
    ''' plays no part, so it need not hold a valid number, and a name with no match deletes nothing.
    ''' Failures are caught without a message, so the grid just keeps its old contents.
    ''' </summary>
    Private Sub LoanRemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoanRemo.Click
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            st = "delete from BSLoan where Ledger=?"

            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Ledger", lAc.Text)
            cmd.ExecuteNonQuery()

            st = "select * from BSLoan"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            Dim dsi As New DataSet
            ' Here the DataSource is set only after Fill, so the grid is bound once, to the filled
            ' set.
            r = adp.Fill(dsi, "cha")
            dg2.DataSource = dsi
            dg2.DataMember = "cha"
        Catch ex As Exception

        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same delete-then-reload sequence as LoanRemo, matching OutAc against BSLiability and
    ''' refreshing dg3.
    ''' </summary>
    Private Sub LiabRemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LiabRemo.Click
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            st = "delete from BSLiability where Ledger=?"

            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Ledger", OutAc.Text)
            cmd.ExecuteNonQuery()

            st = "select * from BSLiability"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            Dim dsi As New DataSet
            r = adp.Fill(dsi, "cha")
            dg3.DataSource = dsi
            dg3.DataMember = "cha"
        Catch ex As Exception

        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same delete-then-reload sequence as LoanRemo, matching SecAc against BSSecurity and
    ''' refreshing dg4.
    ''' </summary>
    Private Sub DepoRemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepoRemo.Click
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            st = "delete from BSSecurity where Ledger=?"

            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Ledger", SecAc.Text)
            cmd.ExecuteNonQuery()

            st = "select * from BSSecurity"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            Dim dsi As New DataSet
            r = adp.Fill(dsi, "cha")
            dg4.DataSource = dsi
            dg4.DataMember = "cha"
        Catch ex As Exception

        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same delete-then-reload sequence as LoanRemo, matching BankAc against BSBank and refreshing
    ''' dg5.
    ''' </summary>
    Private Sub BankRemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BankRemo.Click
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            st = "delete from BSBank where Ledger=?"

            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Ledger", BankAc.Text)
            cmd.ExecuteNonQuery()

            st = "select * from BSBank"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            Dim dsi As New DataSet
            r = adp.Fill(dsi, "cha")
            dg5.DataSource = dsi
            dg5.DataMember = "cha"
        Catch ex As Exception

        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub LoanShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoanShow.Click

    End Sub


    ''' <summary>
    ''' Rebuilds the four lists from the saved row in BSpint. Columns of its first row feed five
    ''' total boxes and, as pairs of ledger name and amount, the four tables. If BSpint has no rows,
    ''' the handler exits before any delete, so the current lists survive. Fill opens and closes a
    ''' closed connection by itself, which is why cn is opened explicitly only before the deletes.
    ''' Errors outside the per-pair Try blocks are not caught in this handler.
    ''' </summary>
    Private Sub reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reset.Click
        st = "select * from BSpint"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        Dim ds As New DataSet
        r = adp.Fill(ds, "cha")
        If r > 0 Then
            cBal.Text = ds.Tables("cha").Rows(0).Item(1).ToString ' Capital
            SCAmt.Text = ds.Tables("cha").Rows(0).Item(11).ToString 'CreditorAmout
            CloseAmt.Text = ds.Tables("cha").Rows(0).Item(73).ToString ' Closing Stock
            SDAmt.Text = ds.Tables("cha").Rows(0).Item(75).ToString ' Security Deposite
            gstAmt.Text = ds.Tables("cha").Rows(0).Item(71).ToString ' gst


        Else
            Exit Sub
        End If

        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If

        ' All four tables are emptied before any insert, so after reset they hold only what the
        ' saved row supplies.
        st = "delete from  BSLoan"
        cmd = New OleDb.OleDbCommand(st, cn)
        cmd.ExecuteNonQuery()
        st = "delete from  BSLiability"
        cmd = New OleDb.OleDbCommand(st, cn)
        cmd.ExecuteNonQuery()
        st = "delete from  BSSecurity"
        cmd = New OleDb.OleDbCommand(st, cn)
        cmd.ExecuteNonQuery()
        st = "delete from  BSBank"
        cmd = New OleDb.OleDbCommand(st, cn)
        cmd.ExecuteNonQuery()

        Dim i, j As Integer
        Dim ch, cha As String
        i = 0
        ' Loan pairs sit in columns 2/3, 4/5, 6/7 and 8/9. Across the four passes i steps 0, 2, 4,
        ' 6, giving the name at i+2 and the amount at i+3.
        For j = 0 To 3
            Try
                ch = ds.Tables("cha").Rows(0).Item(i + 2).ToString
                cha = ds.Tables("cha").Rows(0).Item(i + 3).ToString
                ' i advances before the zero check, so a skipped pair still moves the next pass on
                ' to the following pair.
                i += 2
                ' Val reads a leading number and gives 0 for blank or non-numeric text, so empty
                ' slots are not inserted, and neither are real zero amounts.
                If Val(cha) = 0 Then
                    Continue For
                End If

                st = "insert into BSLoan values(?, ?)"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("@Ledger", ch)
                cmd.Parameters.AddWithValue("@Amount", CDbl(cha))
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                ' A failure here affects only this pair; the loop carries on with the remaining
                ' ones.
                MsgBox("Entry not restored." & ex.ToString)
            End Try
        Next
        i = 0
        ' Six liability pairs, in columns 12/13 through 22/23.
        For j = 0 To 5
            Try
                ch = ds.Tables("cha").Rows(0).Item(i + 12).ToString
                cha = ds.Tables("cha").Rows(0).Item(i + 13).ToString
                i += 2
                If Val(cha) = 0 Then
                    Continue For
                End If
                st = "insert into BSLiability values(?, ?)"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("@Ledger", ch)
                cmd.Parameters.AddWithValue("@Amount", CDbl(cha))
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox("Entry not restored." & ex.ToString)
            End Try
        Next
        i = 0
        ' Four security pairs, in columns 62/63 through 68/69.
        For j = 0 To 3
            Try
                ch = ds.Tables("cha").Rows(0).Item(i + 62).ToString
                cha = ds.Tables("cha").Rows(0).Item(i + 63).ToString
                i += 2
                If Val(cha) = 0 Then
                    Continue For
                End If
                st = "insert into BSSecurity values(?, ?)"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("@Ledger", ch)
                cmd.Parameters.AddWithValue("@Amount", CDbl(cha))
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox("Entry not restored." & ex.ToString)
            End Try
        Next

        i = 0
        ' Four bank pairs, in columns 76/77 through 82/83.
        For j = 0 To 3
            Try
                ch = ds.Tables("cha").Rows(0).Item(i + 76).ToString
                cha = ds.Tables("cha").Rows(0).Item(i + 77).ToString
                i += 2
                If Val(cha) = 0 Then
                    Continue For
                End If
                st = "insert into BSBank values(?, ?)"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("@Ledger", ch)
                cmd.Parameters.AddWithValue("@Amount", CDbl(cha))
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox("Entry not restored." & ex.ToString)
            End Try
        Next


        ' Each grid is rebound to a fresh DataSet read back from its table, so the grids show the
        ' rows that were actually inserted.
        st = "select * from BSLoan"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        Dim dsi As New DataSet
        dg2.DataSource = dsi
        r = adp.Fill(dsi, "cha")
        dg2.DataSource = dsi
        dg2.DataMember = "cha"
        st = "select * from BSLiability"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        Dim dsj As New DataSet
        dg3.DataSource = dsj
        r = adp.Fill(dsj, "cha")
        dg3.DataSource = dsj
        dg3.DataMember = "cha"
        st = "select * from BSSecurity"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        Dim dsk As New DataSet
        dg4.DataSource = dsk
        r = adp.Fill(dsk, "cha")
        dg4.DataSource = dsk
        dg4.DataMember = "cha"
        st = "select * from BSBank"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        Dim dsl As New DataSet
        dg5.DataSource = dsl
        r = adp.Fill(dsl, "cha")
        dg5.DataSource = dsl
        dg5.DataMember = "cha"

        ' The early Exit Sub happens before cn is opened, so only this path needs the explicit
        ' close.
        cn.Close()
    End Sub


    ''' <summary>
    ''' Returns how far a ledger's credits exceed its debits, or 0 when they do not. The Ledger row
    ''' found by name adds its column 8 to the debit total and its column 9 to the credit total.
    ''' Table L&lt;id&gt; adds column 5 of every row to debits and column 6 to credits. Example:
    ''' opening values 50 and 0, with rows summing to 100 debit and 300 credit, give 150 - 300 =
    ''' -150, which is returned as 150. Any error is swallowed and 0 is returned.
    ''' </summary>
    Public Function CreditBalance(ByVal id As Integer, ByVal leg As String) As Double
        Dim ds As New DataSet
        Dim op_amt As Double = 0
        Dim op_dr As Double = 0
        Dim total As Double = 0
        Try

            st = "select * from Ledger where LName=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@LName", leg)
            Dim ds1 As New DataSet
            r = adp.Fill(ds1, "cha")
            ' With no matching Ledger row, both opening figures stay 0 and only the L<id> rows
            ' count.
            If r <> 0 Then
                Dim obt As String

                obt = ds1.Tables("cha").Rows(0).Item(7).ToString
                ' The ToString results are converted to Double on assignment. A blank or
                ' non-numeric cell throws here, and the whole result becomes 0.
                op_amt = ds1.Tables("cha").Rows(0).Item(8).ToString
                op_dr = ds1.Tables("cha").Rows(0).Item(9).ToString

            End If


            ''''''''''''''''''''''ledger balance'''''''''''''''''''''''''
            ds = New DataSet
            ' The table read is L followed by id, for example L12 for id 12.
            st = "SELECT * from L" & id
            adp = New OleDb.OleDbDataAdapter(st, cn)
            r = adp.Fill(ds, "INV")
            Dim tot_dr, tot_cr As Double
            tot_dr = 0 : tot_cr = 0
            For i = 0 To r - 1
                ' Val gives 0 for empty cells, so a blank debit or credit field adds nothing
                ' instead of failing the sum.
                tot_dr = tot_dr + Val(ds.Tables("INV").Rows(i).Item(5).ToString)
                tot_cr = tot_cr + Val(ds.Tables("INV").Rows(i).Item(6).ToString)
            Next
            tot_dr = tot_dr + op_amt
            tot_cr = tot_cr + op_dr
            total = tot_dr - tot_cr
            ' Only an excess of credits is reported; an excess of debits, or an exact balance,
            ' returns 0.
            If total < 0 Then
                total = Math.Abs(total)
            Else
                total = 0
            End If


        Catch ex As Exception

        End Try
        Return total

    End Function
    ''' <summary>
    ''' Same computation as CreditBalance but keeps the opposite sign: it returns debits minus
    ''' credits when that is positive, otherwise 0. Example: opening values 200 and 0, with rows
    ''' summing to 100 debit and 50 credit, give 300 - 50 = 250. Errors again yield 0.
    ''' </summary>
    Public Function DebitBalance(ByVal id As Integer, ByVal leg As String) As Double
        Dim ds2 As New DataSet
        Dim op_amt As Double = 0
        Dim op_dr As Double = 0
        Dim total As Double = 0
        Try

            st = "select * from Ledger where LName=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@LName", leg)
            Dim ds1 As New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                Dim obt As String

                obt = ds1.Tables("cha").Rows(0).Item(7).ToString
                op_amt = ds1.Tables("cha").Rows(0).Item(8).ToString
                op_dr = ds1.Tables("cha").Rows(0).Item(9).ToString

            End If

            ''''''''''''''''''''''ledger balance'''''''''''''''''''''''''
            ds2 = New DataSet
            st = "SELECT * from L" & id
            adp = New OleDb.OleDbDataAdapter(st, cn)
            r = adp.Fill(ds2, "INV")
            Dim tot_dr, tot_cr As Double
            tot_dr = 0 : tot_cr = 0
            For i = 0 To r - 1
                tot_dr = tot_dr + Val(ds2.Tables("INV").Rows(i).Item(5).ToString)
                tot_cr = tot_cr + Val(ds2.Tables("INV").Rows(i).Item(6).ToString)
            Next
            tot_dr = tot_dr + op_amt
            tot_cr = tot_cr + op_dr
            total = tot_dr - tot_cr
            If total > 0 Then
                total = Math.Abs(total)
            Else
                total = 0
            End If

        Catch ex As Exception

        End Try
        Return total
    End Function

    ''' <summary>
    ''' Choosing a loan ledger fills lAmt with that ledger's credit balance, ready for LoanAdd. The
    ''' name goes to LedgerId for the number that selects the L table. The Double result is turned
    ''' into text when it is assigned to lAmt.
    ''' </summary>
    Private Sub lAc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lAc.SelectedIndexChanged
        Try

            Dim id As Integer
            Dim balx As Double

            id = LedgerId(lAc.Text)
            balx = CreditBalance(id, lAc.Text)
            lAmt.Text = balx

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Liability ledgers also take their amount from CreditBalance, written into OutAmt.
    ''' </summary>
    Private Sub OutAc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutAc.SelectedIndexChanged
        Try

            Dim id As Integer
            Dim balx As Double

            id = LedgerId(OutAc.Text)
            balx = CreditBalance(id, OutAc.Text)
            OutAmt.Text = balx

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Security ledgers take their amount from DebitBalance instead, so only a debit excess shows;
    ''' otherwise SecAmt reads 0.
    ''' </summary>
    Private Sub SecAc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecAc.SelectedIndexChanged
        Try

            Dim id As Integer
            Dim balx As Double

            id = LedgerId(SecAc.Text)
            balx = DebitBalance(id, SecAc.Text)
            SecAmt.Text = balx

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Bank ledgers also use DebitBalance, so BankAmt shows the ledger's debit excess, or 0
    ''' otherwise.
    ''' </summary>
    Private Sub BankAc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BankAc.SelectedIndexChanged
        Try

            Dim id As Integer
            Dim balx As Double

            id = LedgerId(BankAc.Text)
            balx = DebitBalance(id, BankAc.Text)
            BankAmt.Text = balx

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Handles both updat and Button2. Each click shows a new, non-modal LedgerEntry window, so
    ''' several can be open at once.
    ''' </summary>
    Private Sub updat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updat.Click, Button2.Click
        Dim initial As New LedgerEntry
        initial.Show()
    End Sub
End Class
