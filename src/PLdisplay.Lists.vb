' Lets the user build four profit-and-loss lists, each a table of Ledger and Amount rows shown in
' its own grid, and fills each entry box with the balance of the ledger picked in its combo box.
' Picking a cost, salary or expense ledger shows its debit balance, while picking a bank ledger
' shows its credit balance. Both balances come from the Ledger row's two opening figures plus the
' sums of that ledger's own L table. Add, Remove and grid clicks go through shared ListAdd,
' ListRemove and ListPick helpers, which reload the grid through ListShow. Every query reuses the
' form's st, adp, cmd, r and cn members, so each call overwrites what the last one left there.
Partial Public Class PLdisplay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns how far debits exceed credits, or 0 when credits are equal or larger; e.g. column 8
    ''' = 100, column 9 = 0 and rows with debits 500 and 200 and one credit of 300 give 800 - 300 =
    ''' 500. Any error before the subtraction, such as a missing L table or a non-numeric opening
    ''' figure, returns 0.
    ''' </summary>
    Function DebitBalance(ByVal id As Integer, ByVal leg As String) As Double
        Dim l As DataSet = New DataSet
        Dim s, s1, bal As Double
        Dim d As DataSet

        s1 = 0
        s = 0
        bal = 0
        Try
            st = "select * from Ledger where LName=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ' Nothing is sent as an empty string; a name with no Ledger row leaves both opening
            ' figures at 0.
            adp.SelectCommand.Parameters.AddWithValue("?", If(leg, String.Empty))
            d = New DataSet
            r = adp.Fill(d, "cha")
            If r <> 0 Then
                Dim desc_type, codeNo As String
                desc_type = d.Tables("cha").Rows(0).Item(7).ToString()
                ' Columns 8 and 9 of the first matching row are added to the debit and credit
                ' totals below; the implicit string-to-Double conversion throws on non-numeric
                ' text.
                s1 = d.Tables("cha").Rows(0).Item(8).ToString()
                s = d.Tables("cha").Rows(0).Item(9).ToString()
            End If

            l = New DataSet

            ' Postings are read from a table named L plus the id, e.g. L12 for id 12, and columns
            ' 5 and 6 of each row are summed as debit and credit.
            st = "SELECT * from L" & id
            adp = New OleDb.OleDbDataAdapter(st, cn)
            r = adp.Fill(l, "INV")

            Dim dr, cr As Double
            dr = 0
            cr = 0
            For i As Integer = 0 To r - 1
                ' Val turns an empty or DBNull cell into 0 and stops at the first non-numeric
                ' character, so one odd cell does not abort the sum.
                dr = dr + Val(l.Tables("INV").Rows(i).Item(5).ToString())
                cr = cr + Val(l.Tables("INV").Rows(i).Item(6).ToString())
            Next

            dr = dr + s1
            cr = cr + s
            bal = dr - cr
            If bal > 0 Then
                bal = Math.Abs(bal)
            Else
                bal = 0
            End If
        Catch ex As Exception

        End Try
        Return bal
    End Function

    ''' <summary>
    ''' Each of the three debit-side lists puts the picked ledger's debit balance in its amount box,
    ''' ready to add; any failure shows the full exception.
    ''' </summary>
    Private Sub costAc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles costAc.SelectedIndexChanged
        Try
            Dim con As Double
            Dim co As Integer
            co = LedgerId(costAc.Text)

            con = DebitBalance(co, costAc.Text)
            costAmt.Text = con
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub salAc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salAc.SelectedIndexChanged
        Try
            Dim con As Double
            Dim co As Integer
            co = LedgerId(salAc.Text)

            con = DebitBalance(co, salAc.Text)
            salAmt.Text = con
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub expAc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles expAc.SelectedIndexChanged
        Try
            Dim con As Double
            Dim co As Integer
            co = LedgerId(expAc.Text)

            con = DebitBalance(co, expAc.Text)
            expAmt.Text = con
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The bank list uses CreditBalance instead, so its box shows how far credits exceed debits.
    ''' </summary>
    Private Sub BankAc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BankAc.SelectedIndexChanged
        Try
            Dim con As Double
            Dim co As Integer
            co = LedgerId(BankAc.Text)

            con = CreditBalance(co, BankAc.Text)
            BankAmt.Text = con
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

#Region "Lists"
    ' The four lists keep Ledger and Amount rows: Cost of Production in PLCost (dg2), Partner Salary
    ' in PLSalary (dg3), Expenses in PLExpense (dg4), Cash At Bank in PLBank (dg5).

    Private Sub ListShow(ByVal table As String, ByVal dg As DataGridView)
        ' The table name is joined into the SQL, so callers pass only the fixed list names; a new
        ' DataSet each time replaces the grid's binding rather than merging into it.
        st = "select * from " & table
        adp = New OleDb.OleDbDataAdapter(st, cn)
        Dim dsi As New DataSet
        r = adp.Fill(dsi, "cha")
        dg.DataSource = dsi
        dg.DataMember = "cha"
    End Sub

    Private Sub ListAdd(ByVal table As String, ByVal ac As ComboBox, ByVal amt As TextBox, ByVal dg As DataGridView)
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' OleDb binds ? placeholders by position, so values must be added in the table's
            ' column order, Ledger then Amount; the parameter names are ignored.
            st = "insert into " & table & " values(?, ?)"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Ledger", ac.Text)
            ' CDbl throws on an empty or non-numeric amount, which reaches the Catch with nothing
            ' inserted.
            cmd.Parameters.AddWithValue("@Amount", CDbl(amt.Text))
            cmd.ExecuteNonQuery()
            ListShow(table, dg)
        Catch ex As Exception
            MsgBox("Entry not saved." & ex.ToString)
        Finally
            ' The connection is closed after every add, even if it was open when the call began.
            cn.Close()
        End Try
    End Sub

    Private Sub ListRemove(ByVal table As String, ByVal ac As ComboBox, ByVal dg As DataGridView)
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' Every row with this ledger name is deleted, so duplicates go together; a name with
            ' no rows deletes nothing, and errors are ignored without a message.
            st = "delete from " & table & " where Ledger=?"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Ledger", ac.Text)
            cmd.ExecuteNonQuery()
            ListShow(table, dg)
        Catch ex As Exception

        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Copies the picked row into the entry boxes; a header click or the grid's empty last row is
    ''' passed over.
    ''' </summary>
    Private Sub ListPick(ByVal dg As DataGridView, ByVal e As DataGridViewCellEventArgs, ByVal ac As ComboBox, ByVal amt As TextBox)
        Try
            ' Or evaluates both tests, which is harmless since neither can throw; an empty cell in
            ' any other row still throws on ToString and reaches the message below.
            If e.RowIndex < 0 Or e.RowIndex = dg.RowCount - 1 Then
                Exit Sub
            End If
            ac.Text = dg.Rows(e.RowIndex).Cells.Item(0).Value.ToString()
            amt.Text = dg.Rows(e.RowIndex).Cells.Item(1).Value.ToString()
        Catch ex As Exception
            MsgBox("Check Selection." & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each list's buttons and grid pass their own table, combo box, amount box and grid to the
    ''' shared helpers, so the lists differ only in these arguments.
    ''' </summary>
    Private Sub CostAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CostAdd.Click
        ListAdd("PLCost", costAc, costAmt, dg2)
    End Sub

    Private Sub SalAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalAdd.Click
        ListAdd("PLSalary", salAc, salAmt, dg3)
    End Sub

    Private Sub ExpAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpAdd.Click
        ListAdd("PLExpense", expAc, expAmt, dg4)
    End Sub

    Private Sub BankAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BankAdd.Click
        ListAdd("PLBank", BankAc, BankAmt, dg5)
    End Sub

    Private Sub CostRemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CostRemo.Click
        ListRemove("PLCost", costAc, dg2)
    End Sub

    Private Sub SalRemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalRemo.Click
        ListRemove("PLSalary", salAc, dg3)
    End Sub

    Private Sub ExpRemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpRemo.Click
        ListRemove("PLExpense", expAc, dg4)
    End Sub

    Private Sub BankRemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BankRemo.Click
        ListRemove("PLBank", BankAc, dg5)
    End Sub

    Private Sub dg2_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg2.CellClick
        ListPick(dg2, e, costAc, costAmt)
    End Sub

    Private Sub dg3_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg3.CellClick
        ListPick(dg3, e, salAc, salAmt)
    End Sub

    Private Sub dg4_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg4.CellClick
        ListPick(dg4, e, expAc, expAmt)
    End Sub

    Private Sub dg5_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg5.CellClick
        ListPick(dg5, e, BankAc, BankAmt)
    End Sub

    Private Sub dg2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg2.CellContentClick

    End Sub

    Private Sub dg3_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg3.CellContentClick

    End Sub

    Private Sub dg4_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg4.CellContentClick

    End Sub

    Private Sub dg5_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg5.CellContentClick

    End Sub

    ''' <summary>
    ''' Reloads the four lists and clears their entry boxes.
    ''' </summary>
    Private Sub reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reset.Click
        Try
            ' If one reload fails, the lists after it and all entry boxes are left as they were
            ' and the error is shown.
            ListShow("PLCost", dg2)
            ListShow("PLSalary", dg3)
            ListShow("PLExpense", dg4)
            ListShow("PLBank", dg5)
            costAc.Text = ""
            costAmt.Text = ""
            salAc.Text = ""
            salAmt.Text = ""
            expAc.Text = ""
            expAmt.Text = ""
            BankAc.Text = ""
            BankAmt.Text = ""
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
#End Region

#Region "Form Display"

    Private Sub updat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updat.Click
        ' Each click opens a further non-modal LedgerEntry window.
        Dim LE As New LedgerEntry
        LE.Show()
    End Sub

#End Region

    Public Structure commodity
        Public openS As Double
        Public Pur As Double
        Public Sal As Double
        Public closeS As Double
    End Structure

    ''' <summary>
    ''' Mirror of DebitBalance with the sign reversed: e.g. debits of 200 against credits of 700
    ''' give 200 - 700 = -500, returned as 500; a zero or positive difference returns 0, and errors
    ''' also give 0.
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
            If r <> 0 Then
                Dim obt As String

                obt = ds1.Tables("cha").Rows(0).Item(7).ToString
                ' As in DebitBalance, column 8 goes to the debit side and column 9 to the credit
                ' side.
                op_amt = ds1.Tables("cha").Rows(0).Item(8).ToString
                op_dr = ds1.Tables("cha").Rows(0).Item(9).ToString

            End If


            ''''''''''''''''''''''ledger balance'''''''''''''''''''''''''
            ds = New DataSet
            st = "SELECT * from L" & id
            adp = New OleDb.OleDbDataAdapter(st, cn)
            r = adp.Fill(ds, "INV")
            Dim tot_dr, tot_cr As Double
            tot_dr = 0 : tot_cr = 0
            For i = 0 To r - 1
                tot_dr = tot_dr + Val(ds.Tables("INV").Rows(i).Item(5).ToString)
                tot_cr = tot_cr + Val(ds.Tables("INV").Rows(i).Item(6).ToString)
            Next
            tot_dr = tot_dr + op_amt
            tot_cr = tot_cr + op_dr
            total = tot_dr - tot_cr
            If total < 0 Then
                total = Math.Abs(total)
            Else
                total = 0
            End If


        Catch ex As Exception

        End Try
        Return total

    End Function

End Class
