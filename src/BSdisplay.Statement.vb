' Builds the report tables behind the profit-and-loss and balance-sheet displays from the Ledger
' table and each ledger's own L<ID> entry table, and sums group balances. otherDirExpIncome and
' Indirect read direct and indirect expense and income ledgers and write their debit or credit
' totals into PLToByMaster slots and PLToByItem rows. BalSheet_Click collects form amounts and
' four list tables into one BSpint row, then calls weerepo_Click to bind that table to the grid
' and open the print form. GroupCreditBalance and GroupDebitBalance net each ledger in a group
' against its opening balances and add up only credit or only debit results. All methods share the
' class-level st, adp, cmd, r and cn, so a call overwrites whatever query or count the previous
' one left there.
Imports System.Data.OleDb

Partial Public Class BSdisplay
    Inherits System.Windows.Forms.Form

    Sub otherDirExpIncome()
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            ' Opening Stock, Purchase and Carriage Inward are excluded, so only the other direct
            ' expense ledgers compete for the four slots.
            st = "SELECT * from Ledger where Lname not in('Opening Stock','Purchase','Carriage Inward') and gName='Direct Expenses'"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            ' Slots from 4 up to 7 are filled here, one per ledger in query order; a ledger past
            ' the fourth has no slot and is left out.
            Dim j As Integer = 4
            For i = 0 To Math.Min(r, 4) - 1
                ' Column 0 of Ledger is the ledger's ID, which also names its entry table L<ID>;
                ' column 1 is the ledger name.
                Dim ID As Integer = CInt(ds1.Tables("cha").Rows(i).Item(0).ToString)
                Dim LName As String = ds1.Tables("cha").Rows(i).Item(1).ToString

                Dim c4 As Double = 0.0


                Try

                    ' SUM over a table with no rows still returns one row holding DBNull, whose
                    ' ToString is empty, so the check leaves c4 at 0.
                    st = "select sum(Debit) from L" & ID
                    adp = New OleDbDataAdapter(st, cn)
                    Dim ds As New DataSet
                    Dim x As Integer = adp.Fill(ds, "cha")
                    If ds.Tables("cha").Rows(0).Item(0).ToString <> "" Then

                        c4 += Val(ds.Tables("cha").Rows(0).Item(0).ToString)
                    End If
                Catch ex As Exception
                    ' On a failing query the slot is still written below, with whatever c4 held,
                    ' normally 0.
                    MsgBox("494")
                End Try


                ' The update has no WHERE clause, so it sets this slot on every row of
                ' PLToByMaster; the name goes in as a parameter while the amount is written into
                ' the SQL text.
                st = "update PLToByMaster set to" & j & "=?,to" & j & "amt=" & c4
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", LName)
                cmd.ExecuteNonQuery()


                j = j + 1
            Next


            ' Unused slots are blanked so values from an earlier run don't linger; with two
            ' ledgers, j leaves the loop at 6 and slots 6 and 7 are cleared here.
            Do While j <= 7
                st = "update PLToByMaster set to" & j & "='',to" & j & "amt=0"
                cmd = New OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()
                j = j + 1
            Loop


            ' Closing Stock, Purchase Return and Sales are excluded from the income side in the
            ' same way.
            st = "SELECT * from Ledger where Lname not in('Closing Stock','Purchase Return','Sales') and gName='Direct Incomes'"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            ' Income slots start again at 4 in the by columns, independent of how many expense
            ' slots were used. As above, only four ledgers have a slot.
            j = 4
            For i = 0 To Math.Min(r, 4) - 1
                Dim ID As Integer = CInt(ds1.Tables("cha").Rows(i).Item(0).ToString)
                Dim LName As String = ds1.Tables("cha").Rows(i).Item(1).ToString

                Dim c44 As Double = 0.0


                Try

                    ' Income ledgers are summed on credit rather than debit.
                    st = "select sum(credit) from L" & ID
                    adp = New OleDbDataAdapter(st, cn)
                    Dim ds As New DataSet
                    Dim x As Integer = adp.Fill(ds, "cha")
                    If ds.Tables("cha").Rows(0).Item(0).ToString <> "" Then

                        c44 += Val(ds.Tables("cha").Rows(0).Item(0).ToString)
                    End If
                Catch ex As Exception
                    MsgBox("524")
                End Try

                st = "update PLToByMaster set by" & j & "=?,by" & j & "amt=" & c44
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", LName)
                cmd.ExecuteNonQuery()


                j = j + 1
            Next
            ' Blanks the remaining by slots, as for the to slots above.
            Do While j <= 7
                st = "update PLToByMaster set by" & j & "='',by" & j & "amt=0"
                cmd = New OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()
                j = j + 1
            Loop


        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally

            ' The connection is closed here even if it was already open when the method was
            ' called.
            cn.Close()

        End Try
    End Sub

    ''' <summary>
    ''' Rows are only inserted, never deleted, so each call adds to whatever PLToByItem already
    ''' holds.
    ''' </summary>
    Sub Indirect()

        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            st = "SELECT * from Ledger where gName='Indirect Expenses' order by lname"
            adp = New OleDbDataAdapter(st, cn)
            Dim ds1 As DataSet = New DataSet
            r = adp.Fill(ds1, "cha")

            st = "SELECT * from Ledger where gName='Indirect Incomes' order by lname"
            adp = New OleDbDataAdapter(st, cn)
            Dim ds2 As DataSet = New DataSet
            Dim r2 As Integer = adp.Fill(ds2, "cha")
            ' Expense and income ledgers are paired by position in name order, one PLToByItem row
            ' per pair. The loop runs over the larger count. When one side's rows run out,
            ' Rows(i) throws and that side is left blank with zero.
            For i = 0 To Math.Max(r, r2) - 1

                ' c4 holds the expense ledger's ID here, used to name its entry table.
                Dim c4 As Integer = 0
                Dim sec, ssc As String
                sec = ""

                Dim secBal As Double = 0.0


                Try
                    c4 = CInt(ds1.Tables("cha").Rows(i).Item(0).ToString)
                    sec = ds1.Tables("cha").Rows(i).Item(1).ToString
                    secBal = 0.0


                    st = "select sum(Debit) from L" & c4

                    adp = New OleDbDataAdapter(st, cn)
                    Dim ds As New DataSet
                    Dim x As Integer = adp.Fill(ds, "cha")
                    If ds.Tables("cha").Rows(0).Item(0).ToString <> "" Then

                        secBal = Val(ds.Tables("cha").Rows(0).Item(0).ToString)
                    End If

                Catch ex As Exception
                    ' Only reports errors for real expense rows; for i at or past r the failure is
                    ' the expected out-of-range one and is passed over quietly.
                    If i < r Then MsgBox(ex.ToString)


                End Try


                Dim c5 As Integer = 0
                ssc = ""
                Dim ssBalCretit As Double = 0


                ' Every error on the income side is swallowed, so a missing income row simply
                ' leaves ssc empty and the total at 0.
                Try
                    c5 = CInt(ds2.Tables("cha").Rows(i).Item(0).ToString)
                    ssc = ds2.Tables("cha").Rows(i).Item(1).ToString
                    ssBalCretit = 0.0


                    st = "select sum(credit) from L" & c5
                    adp = New OleDbDataAdapter(st, cn)
                    Dim ds As New DataSet
                    Dim x As Integer = adp.Fill(ds, "cha")
                    If ds.Tables("cha").Rows(0).Item(0).ToString <> "" Then

                        ssBalCretit = Val(ds.Tables("cha").Rows(0).Item(0).ToString)

                    End If
                Catch ex As Exception

                End Try

                ' A pair goes in with a blank name and 0 on whichever side has no total; for
                ' example, expense 500 with income 0 takes the third branch and inserts (1, name,
                ' 500, '', 0). A pair where both totals are zero gets no insert of its own.
                If secBal <> 0 And ssBalCretit <> 0 Then
                    ' PLToByItem columns are taken in order: 1, expense name, expense amount,
                    ' income name, income amount.
                    st = "Insert into PLToByItem values(1,?," & secBal & ",?," & ssBalCretit & ")"
                    cmd = New OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", sec)
                    cmd.Parameters.AddWithValue("?", ssc)
                ElseIf secBal = 0 And ssBalCretit <> 0 Then
                    st = "Insert into PLToByItem values(1,'',0,?," & ssBalCretit & ")"
                    cmd = New OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", ssc)
                ElseIf ssBalCretit = 0 And secBal <> 0 Then
                    st = "Insert into PLToByItem values(1,?," & secBal & ",'',0)"
                    cmd = New OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", sec)
                Else
                    cmd = New OleDbCommand(st, cn)
                End If

                cmd.ExecuteNonQuery()

            Next


        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally

            cn.Close()
        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Close()
    End Sub



    ''' <summary>
    ''' Filling through the adapter opens and closes cn itself when it is closed, so no explicit
    ''' open is needed here.
    ''' </summary>
    Private Sub weerepo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles weerepo.Click

        Dim ds As New DataSet

        st = "select * from BSpint"
        ' stPrint and Module1.Type are set before RepotPRINT is created and shown.
        stPrint = st

        adp = New OleDbDataAdapter(st, cn)

        r = adp.Fill(ds, "INV")

        ' co shows the number of BSpint rows read.
        co.Text = r
        dg1.DataSource = ds
        dg1.DataMember = "INV"

        Module1.Type = "BS"
        Dim ob As New RepotPRINT
        ob.Show()

    End Sub

    ''' <summary>
    ''' Saves the balance sheet as one BSpint row, the slots reset_Click reads back, and prints it.
    ''' </summary>
    Private Sub BalSheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BalSheet.Click
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' BSpint is emptied first so it holds only the row inserted below.
            st = "delete from BSpint"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

            ' Indices run 0 to 83, 84 entries in all; slot 0 and every slot not assigned below
            ' stay Nothing.
            Dim v(83) As Object
            v(1) = Val(cBal.Text)
            v(11) = Val(SCAmt.Text)
            v(71) = Val(gstAmt.Text)
            v(73) = Val(CloseAmt.Text)
            v(75) = Val(SDAmt.Text)
            ' Each list fills its name/amount pairs from its first slot: BSLoan 2-9, BSLiability
            ' 12-23, BSSecurity 62-69, BSBank 76-83.
            Dim lists() As String = {"BSLoan", "BSLiability", "BSSecurity", "BSBank"}
            ' first(k) is the starting slot of list k and pairs(k) its maximum number of rows;
            ' rows beyond that count are left out.
            Dim first() As Integer = {2, 12, 62, 76}
            Dim pairs() As Integer = {4, 6, 4, 4}
            For k = 0 To 3
                st = "select * from " & lists(k)
                adp = New OleDbDataAdapter(st, cn)
                Dim ds As New DataSet
                r = adp.Fill(ds, "cha")
                For i = 0 To Math.Min(r, pairs(k)) - 1
                    ' Only the first two columns of each list row are taken; for BSLiability the
                    ' third row (i=2) fills v(16) with its name and v(17) with its amount.
                    v(first(k) + 2 * i) = ds.Tables("cha").Rows(i).Item(0)
                    v(first(k) + 2 * i + 1) = ds.Tables("cha").Rows(i).Item(1)
                Next
            Next

            ' One placeholder plus 83 more gives 84, one per entry of v, matched to BSpint's
            ' columns by position since OleDb parameters are positional.
            st = "insert into BSpint values(?" & String.Concat(Enumerable.Repeat(",?", 83)) & ")"
            cmd = New OleDbCommand(st, cn)
            For Each x In v
                ' Unset slots are sent as DBNull.
                cmd.Parameters.AddWithValue("?", If(x, DBNull.Value))
            Next
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
        ' Runs after the Finally block whether or not the insert succeeded, so the grid shows
        ' whatever BSpint holds at that point.
        weerepo_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Empties BSpint and rebinds the grid, which then shows an empty table and a count of 0.
    ''' </summary>
    Private Sub remov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles remov.Click
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            st = "delete from BSpint"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

            st = "select * from BSpint"
            adp = New OleDbDataAdapter(st, cn)
            Dim ds As New DataSet
            r = adp.Fill(ds, "INV")
            co.Text = r
            dg1.DataSource = ds
            dg1.DataMember = "INV"
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub dgSum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgSum.Click

        ' Calculate the count of selected cells in the DataGridView.
        Dim selectedCellCount As Integer = dg1.GetCellCount(DataGridViewElementStates.Selected)

        If selectedCellCount > 0 Then
            MessageBox.Show("No of cells selected=" & selectedCellCount)

            ' Check if all CELLS in the DataGridView are selected.
            If dg1.AreAllCellsSelected(True) Then
                MessageBox.Show("All cells are selected." & selectedCellCount, "Selected Cells")
            Else
                ' Iterate through the selected CELLS to get their values.
                Try

                    Dim sb As New System.Text.StringBuilder()
                    Dim total As Double = 0.0
                    ' A cell whose value is null or not numeric is skipped by the inner Catch; a
                    ' non-numeric cell's text is still appended but without its line break, and it
                    ' still counts in the total label.
                    For i As Integer = 0 To selectedCellCount - 1
                        Try
                            sb.Append("Item " & (i + 1) & " : " & dg1.SelectedCells.Item(i).Value.ToString())
                            total += 0 + CDbl(dg1.SelectedCells.Item(i).Value.ToString())
                            sb.Append(Environment.NewLine)
                        Catch ex As Exception
                        End Try
                    Next i
                    total = Format(total, "##,##,##,##0.00")
                    sb.Append("Total:(" & selectedCellCount & ") = " & total)
                    ' The listing and total are shown in a separate Sum_Display window.
                    Dim showDataPrd As New Sum_Display
                    showDataPrd.t1.Text = sb.ToString()
                    showDataPrd.Text = "Selected Cells Values."
                    showDataPrd.Show()
                Catch ex As Exception
                    MsgBox("Invalid Data.")
                End Try

            End If

        End If

    End Sub


    ''' <summary>
    ''' Each ledger name, in name order, is added to all four account lists, which are cleared first
    ''' so reloading does not duplicate entries.
    ''' </summary>
    Private Sub BSdisplay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As New DataSet

        st = "select * from Ledger order by LName"
        adp = New OleDbDataAdapter(st, cn)
        r = adp.Fill(ds, "cha")
        lAc.Items.Clear()
        OutAc.Items.Clear()
        SecAc.Items.Clear()
        BankAc.Items.Clear()
        For i = 0 To r - 1
            lAc.Items.Add(ds.Tables("cha").Rows(i).Item(1).ToString)
            OutAc.Items.Add(ds.Tables("cha").Rows(i).Item(1).ToString)
            SecAc.Items.Add(ds.Tables("cha").Rows(i).Item(1).ToString)
            BankAc.Items.Add(ds.Tables("cha").Rows(i).Item(1).ToString)
        Next
    End Sub



    ''' <summary>
    ''' For each ledger in the group, the net is opening debit plus entry debits minus opening
    ''' credit plus entry credits, and only negative nets are added as positive amounts. For
    ''' example, opening debit 100, entry debits 50 and entry credits 400 give 150 − 400 = −250, so
    ''' 250 is added.
    ''' </summary>
    Public Function GroupCreditBalance(ByVal gro As String) As Double

        Dim TotalGroupCreditBalance As Double = 0.0

        Try

            st = "select * from Ledger where gName=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", gro)
            Dim dsc As New DataSet
            Dim rc As Integer = adp.Fill(dsc, "cha")
            For p = 0 To rc - 1
                Dim L4 As String = dsc.Tables("cha").Rows(p).Item(1).ToString
                Dim gr4 As String = dsc.Tables("cha").Rows(p).Item(2).ToString
                Dim debitit As String = dsc.Tables("cha").Rows(p).Item(3).ToString
                ' Ledgers for which LedgerId returns 0 are skipped.
                Dim id4 As Integer = LedgerId(L4)
                If id4 = 0 Then
                    Continue For
                End If
                Dim dsI As New DataSet

                Dim openBal As Double = 0.0, CrBal As Double = 0.0
                Dim opType As String = ""

                ' The ledger is read again by name to get columns 8 and 9, used as its opening
                ' debit and opening credit.
                st = "select * from Ledger where LName=?"
                adp = New OleDbDataAdapter(st, cn)
                adp.SelectCommand.Parameters.AddWithValue("?", L4)
                Dim LL As New DataSet
                r = adp.Fill(LL, "cha")
                If r <> 0 Then
                    opType = LL.Tables("cha").Rows(0).Item(7).ToString
                    ' Val reads an empty opening balance as 0.
                    openBal = Val(LL.Tables("cha").Rows(0).Item(8).ToString)
                    CrBal = Val(LL.Tables("cha").Rows(0).Item(9).ToString)

                Else
                    Continue For
                End If
                Dim Debit As Double = 0.0, Credit As Double = 0.0
                dsI = New DataSet
                Try
                    st = "SELECT * from L" & id4
                    adp = New OleDbDataAdapter(st, cn)
                    ' A ledger whose entry table cannot be read is skipped through the Catch below
                    ' rather than ending the whole sum.
                    r = adp.Fill(dsI, "INV")

                    ' A ledger with no entries and no opening balance is skipped here.
                    If r = 0 And openBal = 0 And CrBal = 0 Then
                        Continue For
                    End If

                    For i = 0 To r - 1

                        ' Columns 5 and 6 of an entry row are its debit and credit; Val treats
                        ' empty values as 0.
                        Debit += Val(dsI.Tables("INV").Rows(i).Item(5).ToString)

                        Credit += Val(dsI.Tables("INV").Rows(i).Item(6).ToString)
                    Next
                Catch ex As Exception
                    Continue For
                End Try
                Debit += openBal
                Credit += CrBal
                Dim netBalAfterOpenBal As Double = Debit - Credit
                If netBalAfterOpenBal < 0.0 Then
                    TotalGroupCreditBalance += Math.Abs(netBalAfterOpenBal)
                End If

            Next
        Catch ex As Exception

        End Try
        ' If the group query itself fails, the outer Catch leaves the total at whatever was summed
        ' so far, 0 if nothing was.
        Return TotalGroupCreditBalance
    End Function


    ''' <summary>
    ''' Mirrors GroupCreditBalance, but only positive nets count: opening debit 300 with credits 120
    ''' gives 180, which is added, while a negative net adds nothing.
    ''' </summary>
    Public Function GroupDebitBalance(ByVal gro As String) As Double

        Dim TotalGroupDebitBalance As Double = 0.0

        Try

            st = "select * from Ledger where gName=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", gro)
            Dim dsc As New DataSet
            Dim rc As Integer = adp.Fill(dsc, "cha")
            For p = 0 To rc - 1
                Dim L4 As String = dsc.Tables("cha").Rows(p).Item(1).ToString
                Dim gr4 As String = dsc.Tables("cha").Rows(p).Item(2).ToString
                Dim debitit As String = dsc.Tables("cha").Rows(p).Item(3).ToString
                ' Ledgers for which LedgerId returns 0 are skipped, as in GroupCreditBalance.
                Dim id4 As Integer = LedgerId(L4)
                If id4 = 0 Then
                    Continue For
                End If
                Dim dsI As New DataSet

                Dim openBal As Double = 0.0, CrBal As Double = 0.0
                Dim opType As String = ""

                st = "select * from Ledger where LName=?"
                adp = New OleDbDataAdapter(st, cn)
                adp.SelectCommand.Parameters.AddWithValue("?", L4)
                Dim LL As New DataSet
                r = adp.Fill(LL, "cha")
                If r <> 0 Then
                    opType = LL.Tables("cha").Rows(0).Item(7).ToString
                    openBal = Val(LL.Tables("cha").Rows(0).Item(8).ToString)
                    CrBal = Val(LL.Tables("cha").Rows(0).Item(9).ToString)

                Else
                    Continue For
                End If
                Dim Debit As Double = 0.0, Credit As Double = 0.0
                dsI = New DataSet
                Try
                    st = "SELECT * from L" & id4
                    adp = New OleDbDataAdapter(st, cn)
                    r = adp.Fill(dsI, "INV")

                    ' A ledger with no entries and no opening balances contributes nothing and is
                    ' skipped.
                    If r = 0 And openBal = 0 And CrBal = 0 Then
                        Continue For
                    End If

                    For i = 0 To r - 1

                        Debit += Val(dsI.Tables("INV").Rows(i).Item(5).ToString)

                        Credit += Val(dsI.Tables("INV").Rows(i).Item(6).ToString)
                    Next
                Catch ex As Exception
                    Continue For
                End Try
                Debit += openBal
                Credit += CrBal
                Dim netBalAfterOpenBal As Double = Debit - Credit
                If netBalAfterOpenBal > 0.0 Then
                    TotalGroupDebitBalance += Math.Abs(netBalAfterOpenBal)
                End If

            Next
        Catch ex As Exception

        End Try
        ' A failure of the group query leaves the total at what was summed before it.
        Return TotalGroupDebitBalance
    End Function

End Class
