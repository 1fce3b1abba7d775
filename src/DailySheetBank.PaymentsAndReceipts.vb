' Records bank payments and receipts for one date as paired ledger rows and lists the day's
' payments in a grid. A save first takes the next voucher number through VoucherSave and
' VoucherNo. It then writes one row into the bank ledger's table and a mirror row into the party
' ledger's table, each table named L followed by the id that LedgerId returns. Deletion removes
' those two rows and the Voucher row that share the number. The methods share the connection cn
' and the fields st, adp, cmd and r, each assigning them before use, and CreditBalance and
' DebitBalance net a ledger's two amount columns with its opening figures.
Imports System
Imports System.Data
Imports System.Math
Imports System.Data.OleDb
Partial Public Class DailySheetBank
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the party lists lna1 and lna2 and the bank list Blna with column 1 of every Ledger
    ''' row, sorted by LName; only lna1 and lna2 are cleared first.
    ''' </summary>
    Private Sub DailySheetBank_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As New DataSet

        st = "select * from Ledger order by LName"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        r = adp.Fill(ds, "cha")
        lna1.Items.Clear()
        lna2.Items.Clear()
        For i = 0 To r - 1
            lna1.Items.Add(ds.Tables("cha").Rows(i).Item(1).ToString)
            lna2.Items.Add(ds.Tables("cha").Rows(i).Item(1).ToString)
            Blna.Items.Add(ds.Tables("cha").Rows(i).Item(1).ToString)
        Next
        Dim ds1 As DataSet
        ds1 = New DataSet

        Try
            ' Milling and Paddy are left out of the commodity list.
            st = "select Commodity from commo where Commodity not in('Milling','Paddy') order by Commodity"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            comm.Items.Clear()
            For i = 0 To r - 1
                comm.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)
            Next

            st = "select  Challan from SaleMaster order by Challan"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            cNo.Items.Clear()
            For i = 0 To r - 1
                cNo.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)
            Next
            ' The next challan is the highest existing number plus one, so a maximum of 57 gives
            ' 58; with no SaleMaster rows the maximum comes back null and cNo starts at 1.
            st = "select max(Challan) from SaleMaster"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If ds1.Tables("cha").Rows(0).Item(0).ToString = "" Then
                cNo.Text = 1
            Else
                Dim id As Integer
                id = ds1.Tables("cha").Rows(0).Item(0) + 1
                cNo.Text = id
            End If
            '___________________________________ddisplay grid
            ds1 = New DataSet
            ' Binds dg1 to an empty DataSet, so the challan grid starts blank.
            dg1.DataSource = ds1
        Catch ex As Exception
            MsgBox("  Database Read Error " + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the voucher whose number is in vno, which a click on a dg3 row fills in. It removes
    ''' the party ledger row (lna1) first, then the bank ledger row (Blna), then the Voucher row,
    ''' and finally reloads the payment grid.
    ''' </summary>
    Private Sub delete1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete1.Click
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            Dim lid As Integer
            lid = LedgerId(lna1.Text)
            ' Errors from the two ledger deletes are swallowed, so a failure on one ledger table
            ' does not stop the remaining deletes.
            Try
                st = "delete from L" & lid & " where vNo=" & CLng(vno.Text)
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            lid = LedgerId(Blna.Text)
            Try
                st = "delete from L" & lid & " where vNo=" & CLng(vno.Text)
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            st = "delete from Voucher where VNo=" & CLng(vno.Text)
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            MsgBox("Successfully Deleted.")
            show1_Click(sender, e)
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Copies cells 0 to 12 of the clicked row, in order, into the challan fields; header clicks
    ''' (row -1) and the grid's last row are rejected.
    ''' </summary>
    Private Sub dg1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellClick
        Try

            If e.RowIndex < 0 Or e.RowIndex = dg1.RowCount - 1 Then
                MsgBox("Selection is wrong. Double click on cell")
                Return
            End If

            cNo.Text = dg1.Rows(e.RowIndex).Cells(0).Value.ToString
            comm.Text = dg1.Rows(e.RowIndex).Cells(1).Value.ToString
            bag.Text = dg1.Rows(e.RowIndex).Cells(2).Value.ToString
            ckg.Text = dg1.Rows(e.RowIndex).Cells(3).Value.ToString
            qt.Text = dg1.Rows(e.RowIndex).Cells(4).Value.ToString
            rat.Text = dg1.Rows(e.RowIndex).Cells(5).Value.ToString

            amt.Text = dg1.Rows(e.RowIndex).Cells(6).Value.ToString
            CGSTrat.Text = dg1.Rows(e.RowIndex).Cells(7).Value.ToString
            lessRat.Text = dg1.Rows(e.RowIndex).Cells(8).Value.ToString

            CGSTamt.Text = dg1.Rows(e.RowIndex).Cells(9).Value.ToString
            less.Text = dg1.Rows(e.RowIndex).Cells(10).Value.ToString
            net.Text = dg1.Rows(e.RowIndex).Cells(11).Value.ToString
            TyNa.Text = dg1.Rows(e.RowIndex).Cells(12).Value.ToString

        Catch ex As Exception

            MsgBox("Check Selection." & ex.ToString)
        Finally

        End Try

    End Sub

    Private Sub dg1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentClick

    End Sub
    ''' <summary>
    ''' Must run before either ledger insert, because save1 and save2 read the voucher number it
    ''' leaves in vno.Text. Errors are rethrown, so the caller's Catch stops before any ledger row
    ''' is written.
    ''' </summary>
    Sub VoucherSave()
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            vno.Text = VoucherNo()

            ' The voucher number is put straight into the SQL, while the date text goes in as a
            ' parameter.
            st = "insert into Voucher values(" & vno.Text & ",?)"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", dDat.Text)
            r = cmd.ExecuteNonQuery()

        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Returns the highest vNo plus one, so 41 gives 42, or 1 when Voucher is empty. On a read
    ''' error it shows a message and returns 0. The local st leaves the shared field unchanged.
    ''' </summary>
    Public Function VoucherNo() As Long
        Try
            Dim ds As DataSet
            Dim st As String = "select max(vNo) from Voucher"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds = New DataSet
            r = adp.Fill(ds, "cha")
            If ds.Tables("cha").Rows(0).Item(0).ToString = "" Then
                Return 1
            Else
                Dim x As Long
                x = ds.Tables("cha").Rows(0).Item(0) + 1
                Return x
            End If

        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Saves a payment from the bank ledger Blna to the party ledger lna1 after checking that both
    ''' are chosen, that the party ledger resolves to a nonzero id and that the amount is not empty.
    ''' </summary>
    Private Sub save1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save1.Click
        If Blna.Text = "" Then
            MsgBox("Bank Ledger Not Given.")
            Return
        End If
        Try
            Dim lid As Integer
            lid = LedgerId(lna1.Text)
            If lid = 0 Then
                MsgBox(lna1.Text & " Invalid Ledger.")
                Return
            End If
            ' Only an empty amount is stopped here. Text that is not a number fails in CDbl below,
            ' before the voucher row is written.
            If dAmt1.Text = "" Then
                MsgBox("Empty  Amount.")
                Return
            End If
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            Dim amount1 As Double = CDbl(dAmt1.Text)
            VoucherSave()

            lid = LedgerId(Blna.Text)
            '_______________________________________________________Bank Ledger
            st = "insert into L" & lid & " values(" & CLng(vno.Text) & ",?,'Dr',?,'Payment Journal',0,?,?)"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", dDat.Text)
            cmd.Parameters.AddWithValue("?", lna1.Text)
            cmd.Parameters.AddWithValue("?", amount1)
            cmd.Parameters.AddWithValue("?", rema1.Text)
            cmd.ExecuteNonQuery()

            lid = LedgerId(lna1.Text)
            '_______________________________________________________Party Ledger
            st = "insert into L" & lid & " values(" & CLng(vno.Text) & ",?,'Cr',?,'Payment Journal',?,0,?)"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", dDat.Text)
            cmd.Parameters.AddWithValue("?", Blna.Text)
            cmd.Parameters.AddWithValue("?", amount1)
            cmd.Parameters.AddWithValue("?", rema1.Text)
            cmd.ExecuteNonQuery()
            ' Reloads the day's payments and clears only the amount, leaving the party and remark
            ' for the next entry.
            show1_Click(sender, e)
            dAmt1.Text = ""

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Lists the bank ledger's 'Payment Journal' rows dated dDat. Both sides go through cdate, so
    ''' the comparison is by date rather than by text.
    ''' </summary>
    Private Sub show1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles show1.Click
        If Blna.Text = "" Then
            MsgBox("Bank Ledger Not Given.")
            Return
        End If
        Dim ds1 As DataSet
        Dim lidB As Integer
        lidB = LedgerId(Blna.Text)
        If lidB = 0 Then MsgBox(Blna.Text & " Invalid Ledger.") : Exit Sub
        st = "select * from L" & lidB & " where vType='Payment Journal' and cdate(vDate)=cdate(?) order by cdate(VDate),VNo"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        adp.SelectCommand.Parameters.AddWithValue("?", dDat.Text)
        ds1 = New DataSet
        dg3.DataSource = ds1
        r = adp.Fill(ds1, "cha")
        ' co1 shows how many rows were loaded.
        co1.Text = r
        dg3.DataSource = ds1
        dg3.DataMember = "cha"
    End Sub

    ''' <summary>
    ''' Adds up column 5 into d and column 6 into b over every row of L&lt;id&gt;. It then adds
    ''' items 8 and 9 of the Ledger row named leg as opening figures and returns b minus d when that
    ''' is positive, else 0. For example, d = 600 and b = 900 gives 300. Any error also returns 0.
    ''' </summary>
    Public Function CreditBalance(ByVal id As Integer, ByVal leg As String) As Double
        Dim ds As New DataSet

        Dim opB As Double = 0
        Dim opBss As Double = 0
        Dim CB As Double = 0

        Try
            st = "select * from Ledger where LName=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", leg)
            Dim ds1 As DataSet
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                Dim a1 As String
                a1 = ds1.Tables("cha").Rows(0).Item(7).ToString
                opB = ds1.Tables("cha").Rows(0).Item(8).ToString
                opBss = ds1.Tables("cha").Rows(0).Item(9).ToString
            End If
            ds = New DataSet
            st = "SELECT * from L" & id
            adp = New OleDb.OleDbDataAdapter(st, cn)
            r = adp.Fill(ds, "INV")

            Dim d As Double = 0
            Dim b As Double = 0
            For i = 0 To r - 1
                d = d + Val(ds.Tables("INV").Rows(i).Item(5).ToString)
                b = b + Val(ds.Tables("INV").Rows(i).Item(6).ToString)
            Next
            d = d + opB
            b = b + opBss

            CB = d - b
            If CB < 0 Then
                CB = Math.Abs(CB)
            Else
                CB = 0
            End If
        Catch ex As Exception

        End Try
        Return CB

    End Function
    ''' <summary>
    ''' Uses the same totals as CreditBalance but returns d minus b when that is positive, else 0.
    ''' So d = 900 and b = 600 gives 300, while d = 600 and b = 900 gives 0.
    ''' </summary>
    Public Function DebitBalance(ByVal id As Integer, ByVal leg As String) As Double
        Dim ds As New DataSet

        Dim opB As Double = 0
        Dim opBss As Double = 0
        Dim CB As Double = 0

        Try
            st = "select * from Ledger where LName=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", leg)
            Dim ds1 As DataSet
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                Dim a1 As String
                a1 = ds1.Tables("cha").Rows(0).Item(7).ToString
                opB = ds1.Tables("cha").Rows(0).Item(8).ToString
                opBss = ds1.Tables("cha").Rows(0).Item(9).ToString
            End If
            ds = New DataSet
            st = "SELECT * from L" & id
            adp = New OleDb.OleDbDataAdapter(st, cn)
            r = adp.Fill(ds, "INV")

            Dim d As Double = 0
            Dim b As Double = 0
            For i = 0 To r - 1
                d = d + Val(ds.Tables("INV").Rows(i).Item(5).ToString)
                b = b + Val(ds.Tables("INV").Rows(i).Item(6).ToString)
            Next
            d = d + opB
            b = b + opBss

            CB = d - b
            If CB > 0 Then
                CB = Math.Abs(CB)
            Else
                CB = 0
            End If
        Catch ex As Exception

        End Try
        Return CB
    End Function
    ''' <summary>
    ''' Opens a new LedgerEntry form.
    ''' </summary>
    Private Sub updat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim l As New LedgerEntry
        l.Show()
    End Sub
    ''' <summary>
    ''' Saves a receipt into the bank ledger Blna from the party ledger lna2, with the same checks
    ''' and order as a payment but the sides swapped.
    ''' </summary>
    Private Sub save2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save2.Click
        If Blna.Text = "" Then
            MsgBox("Bank Ledger Not Given.")
            Return
        End If
        Try
            Dim lid As Integer
            lid = LedgerId(lna2.Text)
            If lid = 0 Then
                MsgBox(lna2.Text & " Invalid Ledger.")
                Return
            End If
            If dAmt2.Text = "" Then
                MsgBox("Empty  Amount.")
                Return
            End If
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            Dim amount2 As Double = CDbl(dAmt2.Text)
            VoucherSave()

            lid = LedgerId(Blna.Text)
            '_______________________________________________________Bank Ledger
            st = "insert into L" & lid & " values(" & CLng(vno.Text) & ",?,'Cr',?,'Receipt Journal',?,0,?)"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", dDat.Text)
            cmd.Parameters.AddWithValue("?", lna2.Text)
            cmd.Parameters.AddWithValue("?", amount2)
            cmd.Parameters.AddWithValue("?", rema2.Text)
            cmd.ExecuteNonQuery()

            lid = LedgerId(lna2.Text)
            '_______________________________________________________Party Ledger
            st = "insert into L" & lid & " values(" & CLng(vno.Text) & ",?,'Dr',?,'Receipt Journal',0,?,?)"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", dDat.Text)
            cmd.Parameters.AddWithValue("?", Blna.Text)
            cmd.Parameters.AddWithValue("?", amount2)
            cmd.Parameters.AddWithValue("?", rema2.Text)
            cmd.ExecuteNonQuery()
            ' Refreshes the receipt view through show2_Click and clears the amount.
            show2_Click(sender, e)
            dAmt2.Text = ""

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try

    End Sub



    ''' <summary>
    ''' Shows column 6 of the chosen party ledger in comAdd1, or warns when no Ledger row has that
    ''' name.
    ''' </summary>
    Private Sub lna1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lna1.SelectedIndexChanged
        Try
            st = "select * from Ledger where Lname=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", lna1.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                comAdd1.Text = ds1.Tables("cha").Rows(0).Item(6).ToString
            Else
                MsgBox("Wrong Ledger.")
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same for the receipt party, filling comAdd2.
    ''' </summary>
    Private Sub lna2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lna2.SelectedIndexChanged
        Try
            st = "select * from Ledger where Lname=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", lna2.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                comAdd2.Text = ds1.Tables("cha").Rows(0).Item(6).ToString
            Else
                MsgBox("Wrong Ledger.")
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens a SaleOthers form with rd22, rd33 and PanelBankto hidden.
    ''' </summary>
    Private Sub show3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim r As New SaleOthers
        r.rd22.Visible = False
        r.rd33.Visible = False
        r.PanelBankto.Visible = False

        r.Show()
    End Sub
    ''' <summary>
    ''' Opens a PurchaseRice form with the same three controls hidden.
    ''' </summary>
    Private Sub show4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim r As New PurchaseRice
        r.rd22.Visible = False
        r.rd33.Visible = False
        r.PanelBankto.Visible = False

        r.Show()
    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    ''' <summary>
    ''' Loads a listed payment back into the payment fields so delete1 can target it. A bank row
    ''' (vNo, date, 'Dr', party, 'Payment Journal', 0, 250, remark) gives vno from cell 0, the party
    ''' from cell 3, 250 from cell 6 and the remark from cell 7.
    ''' </summary>
    Private Sub dg3_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg3.CellClick
        Try
            If e.RowIndex < 0 Or e.RowIndex = dg3.RowCount - 1 Then
                Return
            End If

            vno.Text = dg3.Rows(e.RowIndex).Cells(0).Value.ToString
            lna1.Text = dg3.Rows(e.RowIndex).Cells(3).Value.ToString
            dAmt1.Text = dg3.Rows(e.RowIndex).Cells(6).Value.ToString
            rema1.Text = dg3.Rows(e.RowIndex).Cells(7).Value.ToString

        Catch ex As Exception

            MsgBox("Check Selection." & ex.ToString)
        Finally

        End Try
    End Sub

    Private Sub dg3_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg3.CellContentClick

    End Sub
End Class
