' Builds a profit and loss statement for this form by writing ledger totals into three work tables
' and then showing the result. BalSheet_Click empties PLpint, PLToByMaster and PLToByItem, inserts
' one master row with PLid 1, and calls a fixed chain of fill methods. otherDirExpIncome writes
' direct expense and income ledgers into that row's to4–to7 and by4–by7 slots, and Indirect
' appends paired indirect ledgers as PLToByItem rows. The joined rows are copied into PLpint,
' bound to dg1 and followed by a RepotPRINT form. The methods share cn and the st, adp, cmd and r
' fields; those that run commands open cn only when it is closed and close it in Finally.
Imports System.Text
Imports System.Data
Imports System.Data.OleDb


Partial Public Class PLdisplay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the to4–to7 slots with direct expense ledgers and the by4–by7 slots with direct income
    ''' ledgers. Each amount is the sum over that ledger's own L table. The updates have no WHERE
    ''' clause, so they change every PLToByMaster row; BalSheet_Click leaves exactly one, PLid 1.
    ''' </summary>
    Public Sub otherDirExpIncome()
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            st = "SELECT * from Ledger where Lname not in('Opening Stock','Purchase','Carriage Inward') and gName='Direct Expenses'"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet()
            r = adp.Fill(ds1, "cha")

            Dim ll As Integer
            Dim totamt1 As Double
            ' Direct expense ledgers fill slots to4 up to to7, one slot per ledger, in the order the
            ' query returns them; a ledger past the fourth has no slot and is left out.
            Dim toloc As Integer = (4)
            For ll = 0 To (Math.Min(r, 4) - 1)
                ' Column 0 is the ledger number that names its transaction table ("L" plus the
                ' number), and column 1 is the name written into the slot. The string is converted
                ' to Integer implicitly, so a non-numeric value throws here and ends the whole
                ' method through the outer Catch.
                Dim mm As Integer = ds1.Tables("cha").Rows(ll).Item(0).ToString
                Dim mmlname As String = ds1.Tables("cha").Rows(ll).Item(1).ToString

                totamt1 = 0
                Try
                    st = "select sum(Debit) from L" & mm
                    adp = New OleDbDataAdapter(st, cn)
                    Dim ds2 As New DataSet()
                    Dim rSum As Integer = adp.Fill(ds2, "cha")

                    ' An empty L table gives a null sum, which ToString turns into an empty
                    ' string, so the slot gets 0.
                    If ds2.Tables("cha").Rows(0).Item(0).ToString() <> "" Then
                        totamt1 = totamt1 + Val(ds2.Tables("cha").Rows(0).Item(0).ToString)
                    End If
                Catch ex As Exception
                    ' When the sum query fails, the message is shown and the slot is still written
                    ' below with amount 0.
                    MsgBox("494")
                End Try
                ' The slot number and amount are built into the SQL text, while the name goes
                ' through the single ? placeholder, so a name containing quotes is passed intact.
                ' Example: the third ledger, with toloc 6 and a total of 1500, gives "update
                ' PLToByMaster set to6=?,to6amt=1500".
                st = "update PLToByMaster set to" & toloc & "=?,to" & toloc & "amt=" & totamt1
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("@name", mmlname)
                cmd.ExecuteNonQuery()
                toloc = toloc + 1
            Next
            ' Blanks every slot the loop above did not reach. With two expense ledgers toloc is 6
            ' here, so to6 and to7 get '' and 0; with no ledgers all four slots are cleared.
            Do While (toloc <= 7)
                st = "update PLToByMaster set to" & toloc & "='',to" & toloc & "amt=" & 0
                cmd = New OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()
                toloc = toloc + 1
            Loop

            ' Same slot filling for direct incomes, summing the credit column instead and writing
            ' the by4–by7 slots.
            st = "SELECT * from Ledger where Lname not in('Closing Stock','Purchase Return','Sales') and gName='Direct Incomes'"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet()
            r = adp.Fill(ds1, "cha")

            toloc = (4)
            For ll = 0 To (Math.Min(r, 4) - 1)
                Dim mm As Integer = ds1.Tables("cha").Rows(ll).Item(0).ToString
                Dim mmlname As String = ds1.Tables("cha").Rows(ll).Item(1).ToString

                totamt1 = 0
                Try
                    st = "select sum(credit) from L" & mm
                    adp = New OleDbDataAdapter(st, cn)
                    Dim ds2 As New DataSet()
                    Dim rSum As Integer = adp.Fill(ds2, "cha")

                    If ds2.Tables("cha").Rows(0).Item(0).ToString() <> "" Then
                        totamt1 = totamt1 + Val(ds2.Tables("cha").Rows(0).Item(0).ToString)
                    End If
                Catch ex As Exception
                    MsgBox("524")
                End Try
                st = "update PLToByMaster set by" & toloc & "=?,by" & toloc & "amt=" & totamt1
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("@name", mmlname)
                cmd.ExecuteNonQuery()
                toloc = toloc + 1
            Next
            Do While (toloc <= 7)
                st = "update PLToByMaster set by" & toloc & "='',by" & toloc & "amt=" & 0
                cmd = New OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()
                toloc = toloc + 1
            Loop
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Appends one PLToByItem row per position in the longer of the indirect expense and indirect
    ''' income lists, both sorted by name. Each row carries the expense debit total on the to side
    ''' and the income credit total on the by side. Example: three expense ledgers and one income
    ''' ledger give three rows, and the last two have an empty by name and 0.
    ''' </summary>
    Public Sub Indirect()
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            Dim dsExp, dsInco As DataSet
            st = "SELECT * from Ledger where gName='Indirect Expenses' order by lname"
            adp = New OleDbDataAdapter(st, cn)
            dsExp = New DataSet()
            r = adp.Fill(dsExp, "cha")
            st = "SELECT * from Ledger where gName='Indirect Incomes' order by lname"
            adp = New OleDbDataAdapter(st, cn)
            dsInco = New DataSet()
            Dim rInco As Integer = adp.Fill(dsInco, "cha")
            For ll As Integer = 0 To Math.Max(r, rInco) - 1
                Dim ldgNoexp As Integer = 0
                Dim ldgNameDebt As String = ""
                Dim tamtdrexp As Double = 0
                Try
                    ldgNoexp = dsExp.Tables("cha").Rows(ll).Item(0).ToString
                    ldgNameDebt = dsExp.Tables("cha").Rows(ll).Item(1).ToString
                    tamtdrexp = 0
                    st = "select sum(Debit) from L" & ldgNoexp
                    adp = New OleDbDataAdapter(st, cn)
                    Dim ds As New DataSet()
                    Dim rSum As Integer = adp.Fill(ds, "cha")

                    If ds.Tables("cha").Rows(0).Item(0).ToString() <> "" Then
                        tamtdrexp = Val(ds.Tables("cha").Rows(0).Item(0).ToString)
                    End If
                Catch ex As Exception
                    ' r holds the expense count from the first query. Indexes past the end of the
                    ' expense list are expected once the income list is longer, so only failures
                    ' inside the list show a message.
                    If ll < r Then MsgBox(ex.ToString)
                End Try
                Dim ldgNoinco As Integer = 0
                Dim ldgNamecredt As String = ""
                Dim tamtcrinco As Double = 0
                Try
                    ldgNoinco = dsInco.Tables("cha").Rows(ll).Item(0).ToString
                    ldgNamecredt = dsInco.Tables("cha").Rows(ll).Item(1).ToString
                    tamtcrinco = 0
                    st = "select sum(credit) from L" & ldgNoinco
                    adp = New OleDbDataAdapter(st, cn)
                    Dim ds As New DataSet()
                    Dim rSum As Integer = adp.Fill(ds, "cha")

                    If ds.Tables("cha").Rows(0).Item(0).ToString() <> "" Then
                        tamtcrinco = Val(ds.Tables("cha").Rows(0).Item(0).ToString)
                    End If
                Catch ex As Exception

                End Try
                ' Expense and income ledgers are paired by position: the ll-th expense and the
                ' ll-th income share one PLToByItem row. The loop runs over the longer list. On the
                ' shorter side Rows(ll) throws, the Catch passes it over, and that side stays 0.
                If tamtdrexp <> 0 And tamtcrinco <> 0 Then
                    ' The amounts are written into the SQL text, and the leading 1 is the PLid
                    ' that later joins each item to the master row.
                    st = "Insert into PLToByItem values(1,?," & tamtdrexp & ",?," & tamtcrinco & ")"
                ElseIf tamtdrexp = 0 And tamtcrinco <> 0 Then
                    st = "Insert into PLToByItem values(1,''," & 0 & ",?," & tamtcrinco & ")"
                ElseIf tamtcrinco = 0 And tamtdrexp <> 0 Then
                    st = "Insert into PLToByItem values(1,?," & tamtdrexp & ",'',0)"
                End If
                cmd = New OleDbCommand(st, cn)
                ' OleDb binds ? placeholders by position, so the debit name must be added before
                ' the credit name, matching their order in the statement text.
                If tamtdrexp <> 0 Then cmd.Parameters.AddWithValue("@debitName", ldgNameDebt)
                If tamtcrinco <> 0 Then cmd.Parameters.AddWithValue("@creditName", ldgNamecredt)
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
        Close()
    End Sub

    ''' <summary>
    ''' Shows whatever PLpint currently holds without rebuilding it, puts the row count in co, and
    ''' sets stPrint and Type before opening a RepotPRINT form.
    ''' </summary>
    Private Sub weerepo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles weerepo.Click


        Dim ds2 As New DataSet
        st = "select * from PLpint"
        stPrint = st
        adp = New OleDb.OleDbDataAdapter(st, cn)
        r = adp.Fill(ds2, "INV")
        co.Text = r
        dg1.DataSource = ds2
        dg1.DataMember = "INV"
        Type = "PL"
        Dim f2 As New RepotPRINT
        f2.Show()
    End Sub

    ''' <summary>
    ''' Rebuilds the statement from scratch in a fixed order: clear the work tables, create master
    ''' row 1, run the fill methods, copy the joined result into PLpint, stamp the period, and
    ''' display it.
    ''' </summary>
    Private Sub BalSheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BalSheet.Click
        ' The doubled ampersand shows as a single & on WinForms controls that treat & as an
        ' access-key prefix.
        ti.Text = "Profit && Loss Account for the Year Ended on " & dp2.Text
        Try
            Try
                If cn.State = ConnectionState.Closed Then
                    cn.Open()
                End If
                ' Each delete has its own empty Catch, so a failure on one table does not stop the
                ' other deletes or the master insert.
                Try
                    st = "delete from  PLpint"
                    cmd = New OleDbCommand(st, cn)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                End Try
                Try
                    st = "delete from  PLToByMaster"
                    cmd = New OleDbCommand(st, cn)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                End Try
                Try
                    st = "delete from  PLToByItem"
                    cmd = New OleDbCommand(st, cn)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                End Try

                ' This is the only master row. The slot updates in the fill methods have no WHERE
                ' clause, and the PLToByItem rows use PLid 1, so both depend on this row existing.
                st = "insert into PLToByMaster(PLid) values(1)"
                cmd = New OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()

            Catch ex As Exception
            Finally
                ' The connection is closed before the fill methods run, because each of them opens
                ' it when it is closed and closes it in its own Finally.
                cn.Close()
            End Try

            ' All of these calls must run after the master row exists and before the copy into
            ' PLpint below.
            Call openExp()
            Call purExp()
            Call truckExp()
            Call saleIncome()
            Call PurRetIncome()
            Call closeIncome()
            Call otherDirExpIncome()
            Call Indirect()
            Try
                If cn.State = ConnectionState.Closed Then
                    cn.Open()
                End If
                ' The join yields one PLpint row per PLToByItem row, and each repeats the whole
                ' master row. If Indirect added no items, PLpint stays empty even though the
                ' master slots are filled.
                st = "insert into PLpint SELECT m.*,i.toLeg,i.toLegamt,i.ByLeg,i.ByLegamt from PLToByMaster m, PLToByItem i where m.PLid=i.PLid "
                cmd = New OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()

                ' There is no WHERE clause, so every copied row gets the same period text, built
                ' from dp1 and dp2 as "<from> To <to>".
                st = "update PLpint set Period=?"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", dp1.Text & " To " & dp2.Text)
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.ToString)
            Finally
                cn.Close()
            End Try

            ' Fill opens the closed connection for the read and closes it again, so no Open is
            ' needed here.
            Dim da As New DataSet
            st = "select * from PLpint"
            stPrint = st
            adp = New OleDbDataAdapter(st, cn)
            r = adp.Fill(da, "INV")
            co.Text = r
            dg1.DataSource = da
            dg1.DataMember = "INV"
            Type = "PL"
            Dim t As New RepotPRINT
            t.Show()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Empties PLpint and rebinds the grid to the now empty table, so co shows 0.
    ''' </summary>
    Private Sub remov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles remov.Click
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            st = "delete from PLpint"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

            st = "select * from PLpint"
            adp = New OleDbDataAdapter(st, cn)
            Dim ds2 As New DataSet
            r = adp.Fill(ds2, "INV")
            co.Text = r
            dg1.DataSource = ds2
            dg1.DataMember = "INV"
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Lists the values of the selected dg1 cells with their total in a Sum_Display form. When
    ''' every cell is selected, it only reports the count.
    ''' </summary>
    Private Sub dgSum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgSum.Click
        Dim selectedCellCount As Integer
        selectedCellCount = dg1.GetCellCount(DataGridViewElementStates.Selected)

        If selectedCellCount > 0 Then
            MessageBox.Show("No of cells selected=" & selectedCellCount)
            If dg1.AreAllCellsSelected(True) Then
                MessageBox.Show("All cells are selected." & selectedCellCount, "Selected Cells")
            Else
                Try
                    Dim strBuild As New StringBuilder
                    Dim sum As Double = 0
                    For i As Integer = 0 To selectedCellCount - 1
                        Try
                            ' A cell with no value throws here and is skipped entirely. A text
                            ' value is listed, but its conversion on the next line throws, so it
                            ' stays out of the sum.
                            strBuild.Append("Item " & (i + 1) & " : " & (dg1.SelectedCells(i).Value.ToString()))
                            sum += 0 + (dg1.SelectedCells(i).Value.ToString())
                            strBuild.Append(Environment.NewLine)

                        Catch ex As Exception

                        End Try

                    Next i
                    ' Formatting the total and assigning it back to a Double rounds it to two
                    ' decimals, for example 1234.567 becomes 1234.57.
                    sum = Format(sum, "##,##,##,##0.00")
                    ' The count shown is the number of selected cells, including any skipped
                    ' above.
                    strBuild.Append("Total:(" & selectedCellCount & ") = " & sum)

                    Dim f As New Sum_Display
                    f.t1.Text = strBuild.ToString()
                    f.Text = "Selected Cells Values."
                    f.Show()
                Catch
                    MsgBox("Invalid Data.")
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Loads every ledger name, sorted, into each of the four account lists. cn is not opened here
    ''' because Fill opens and closes it itself.
    ''' </summary>
    Private Sub PLdisplay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As New DataSet

        st = "select * from Ledger order by LName"
        adp = New OleDbDataAdapter(st, cn)
        r = adp.Fill(ds, "cha")
        costAc.Items.Clear()
        salAc.Items.Clear()
        expAc.Items.Clear()
        BankAc.Items.Clear()
        For i = 0 To r - 1
            costAc.Items.Add(ds.Tables("cha").Rows(i).Item(1).ToString)
            salAc.Items.Add(ds.Tables("cha").Rows(i).Item(1).ToString)
            expAc.Items.Add(ds.Tables("cha").Rows(i).Item(1).ToString)
            BankAc.Items.Add(ds.Tables("cha").Rows(i).Item(1).ToString)
        Next
    End Sub

    ''' <summary>
    ''' Adds up, for the ledgers of group gro, the amount by which column 6 of the L rows plus
    ''' opening column 9 exceeds column 5 plus opening column 8. Each ledger's L table is totalled
    ''' and the opening values from its Ledger row are added. Only a negative crb − deb counts,
    ''' taken as its absolute value.
    ''' </summary>
    Public Function GroupCreditBalance(ByVal gro As String) As Double
        Dim groupBalOpenCr As Double = 0
        Try
            st = "select * from Ledger where gName=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@gName", gro)
            Dim dsInven As New DataSet
            Dim rowInven As Integer = adp.Fill(dsInven, "cha")
            For p = 0 To (rowInven - 1)
                Dim ldgName As String = dsInven.Tables("cha").Rows(p).Item(1).ToString
                Dim gro1 As String = dsInven.Tables("cha").Rows(p).Item(2).ToString
                Dim sub1 As String = dsInven.Tables("cha").Rows(p).Item(3).ToString
                ' A ledger for which LedgerId returns 0 jumps to xy, which simply moves on to the
                ' next ledger.
                Dim ldgno As Integer = LedgerId(ldgName)
                If ldgno = 0 Then
                    GoTo xy
                Else
                    Dim dsL As New DataSet
                    Dim opval As Double = 0
                    Dim opvalDr As Double = 0
                    Dim optyp As String = ""
                    st = "select * from Ledger where LName=?"
                    adp = New OleDbDataAdapter(st, cn)
                    adp.SelectCommand.Parameters.AddWithValue("@LName", ldgName)
                    Dim dsOP As New DataSet
                    ' This reuses the shared r. The loop bound rowInven is local, so resetting r
                    ' does not disturb the loop.
                    r = adp.Fill(dsOP, "cha")
                    If r <> 0 Then
                        optyp = dsOP.Tables("cha").Rows(0).Item(7).ToString
                        opval = Val(dsOP.Tables("cha").Rows(0).Item(8).ToString)
                        opvalDr = Val(dsOP.Tables("cha").Rows(0).Item(9).ToString)
                    Else
                        GoTo xy
                    End If
                    Dim crb As Double = 0
                    Dim deb As Double = 0

                    Dim dsInv As New DataSet()
                    Try
                        st = "SELECT * from L" & ldgno
                        adp = New OleDb.OleDbDataAdapter(st, cn)
                        r = adp.Fill(dsInv, "INV")
                        ' A ledger whose L table has no rows and that has no opening balance in
                        ' Ledger columns 8 and 9 is skipped.
                        If r = 0 And opval = 0 And opvalDr = 0 Then GoTo xy

                        For i As Integer = 0 To (r - 1)
                            crb = crb + Val(dsInv.Tables("INV").Rows(i).Item(5).ToString())
                            deb = deb + Val(dsInv.Tables("INV").Rows(i).Item(6).ToString())
                        Next
                    Catch ex As Exception
                        ' Any failure while reading or summing one ledger's L table skips only
                        ' that ledger.
                        GoTo xy
                    End Try

                    crb = crb + opval
                    deb = deb + opvalDr

                    Dim bal11 As Double = 0
                    ' Example: column 5 rows totalling 100 plus an opening of 20 give crb 120, and
                    ' column 6 rows totalling 200 give deb 200. bal11 is then -80, so 80 is added;
                    ' a balance of 0 or above adds nothing.
                    bal11 = crb - deb
                    If bal11 < 0 Then
                        groupBalOpenCr = groupBalOpenCr + Math.Abs(bal11)
                    End If

                End If
xy:
            Next p
        Catch ex As Exception

        End Try
        ' An error outside the per-ledger handling ends the loop early, and the total gathered so
        ' far is returned.
        Return groupBalOpenCr
    End Function
    ''' <summary>
    ''' Mirrors GroupCreditBalance with the sign test reversed, so only ledgers whose crb exceeds
    ''' deb contribute. Example: crb 300 and deb 50 add 250. A ledger with equal totals is counted
    ''' by neither function.
    ''' </summary>
    Public Function GroupDebitBalance(ByVal gro As String) As Double
        Dim groupBalOpenDr As Double = 0
        Try
            st = "select * from Ledger where gName=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@gName", gro)
            Dim dsInven As New DataSet
            Dim rowInven As Integer = adp.Fill(dsInven, "cha")
            For p = 0 To (rowInven - 1)
                Dim ldgName As String = dsInven.Tables("cha").Rows(p).Item(1).ToString
                Dim gro1 As String = dsInven.Tables("cha").Rows(p).Item(2).ToString
                Dim sub1 As String = dsInven.Tables("cha").Rows(p).Item(3).ToString
                Dim ldgno As Integer = LedgerId(ldgName)
                If ldgno = 0 Then
                    GoTo xy
                Else
                    Dim dsL As New DataSet
                    Dim opval As Double = 0
                    Dim opvalDr As Double = 0
                    Dim optyp As String = ""
                    st = "select * from Ledger where LName=?"
                    adp = New OleDbDataAdapter(st, cn)
                    adp.SelectCommand.Parameters.AddWithValue("@LName", ldgName)
                    Dim dsOP As New DataSet
                    r = adp.Fill(dsOP, "cha")
                    If r <> 0 Then
                        optyp = dsOP.Tables("cha").Rows(0).Item(7).ToString
                        opval = Val(dsOP.Tables("cha").Rows(0).Item(8).ToString)
                        opvalDr = Val(dsOP.Tables("cha").Rows(0).Item(9).ToString)
                    Else
                        GoTo xy
                    End If
                    Dim crb As Double = 0
                    Dim deb As Double = 0

                    Dim dsInv As New DataSet()
                    Try
                        st = "SELECT * from L" & ldgno
                        adp = New OleDb.OleDbDataAdapter(st, cn)
                        r = adp.Fill(dsInv, "INV")
                        If r = 0 And opval = 0 And opvalDr = 0 Then GoTo xy

                        For i As Integer = 0 To (r - 1)
                            crb = crb + Val(dsInv.Tables("INV").Rows(i).Item(5).ToString())
                            deb = deb + Val(dsInv.Tables("INV").Rows(i).Item(6).ToString())
                        Next
                    Catch ex As Exception
                        GoTo xy
                    End Try

                    crb = crb + opval
                    deb = deb + opvalDr

                    Dim bal11 As Double = 0
                    bal11 = crb - deb
                    If bal11 > 0 Then
                        groupBalOpenDr = groupBalOpenDr + Math.Abs(bal11)
                    End If

                End If
xy:
            Next p
        Catch ex As Exception

        End Try
        Return groupBalOpenDr
    End Function



End Class
