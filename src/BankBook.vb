' Lets the user pick a bank and an account from BankMaster, works out the ledger name for that
' account, and either shows its running balance or builds a printable ledger statement. Choosing a
' bank fills the account list. Choosing an account sets the ledger name in leg and calls
' calBalance. print_Click rebuilds the LedgerPrint scratch table for the dp1 to dp2 period and
' then opens RepotPRINT. The methods share the connection cn and the variables st, adp and r, so
' each query replaces the previous command text and adapter. Ledger rows are found by name in
' Ledger, and each ledger's entries live in a table named L followed by its Ledger id.
Imports System.IO.StreamWriter
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices.Marshal
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Public Class BankBook
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reloads the bank names on every click. The list is cleared first so that repeated clicks
    ''' don't duplicate entries, and r, the row count returned by Fill, bounds the loop.
    ''' </summary>
    Private Sub toBan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toBan.Click
        Try
            st = "select BName from BankMaster order by BName"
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

    Private Sub toBan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toBan.SelectedIndexChanged
        Try
            ' Column 5 of each matching BankMaster row is listed as an account number, so a bank
            ' with several rows offers several accounts. Any exception here is reported as an
            ' unset opening balance.
            st = "select * from BankMaster where BName=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@BName", toBan.Text)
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
    Private Sub toAcno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toAcno.SelectedIndexChanged
        ' Declaring st locally shadows the shared variable, so this query leaves the shared st
        ' untouched.
        Dim st As String = "select * from BankMaster where BName=? and AcNo=?"
        adp = New System.Data.OleDb.OleDbDataAdapter(st, cn)
        adp.SelectCommand.Parameters.AddWithValue("@BName", toBan.Text)
        adp.SelectCommand.Parameters.AddWithValue("@AcNo", toAcno.Text)
        Dim ds As New DataSet
        r = adp.Fill(ds, "cha")
        If r = 0 Then
            MsgBox("Bnak Data Not Valid.")
            Exit Sub
        End If
        idno.Text = ds.Tables("cha").Rows(0).Item(0).ToString
        ' Column 2 holds the account type. Only an exact "OD" or "C/A" builds a ledger name, in
        ' the form "Bank-OD, 12345". Any other value leaves leg empty.
        If ds.Tables("cha").Rows(0).Item(2).ToString = "OD" Then
            rd1.Checked = True
            leg.Text = toBan.Text & "-OD, " & toAcno.Text
        ElseIf ds.Tables("cha").Rows(0).Item(2).ToString = "C/A" Then
            rd2.Checked = True
            leg.Text = toBan.Text & "-C/A, " & toAcno.Text
        Else
            MsgBox("A/C Type Not Given.")
            leg.Text = ""
        End If

        ' With an empty leg, LedgerId finds no ledger and shows its own message, and calBalance
        ' then shows "Invalid Ledger." as well.
        calBalance(leg.Text)

    End Sub

    ''' <summary>
    ''' Balance up to dp2 is the opening debit minus the opening credit, plus all entry debits minus
    ''' credits, plus the extra amount in dAmt. Example: opening 1000 Dr and 200 Cr, entries with
    ''' 300 debit and 100 credit, and dAmt 50 give 1300 - 300 + 50 = 1050.
    ''' </summary>
    Sub calBalance(ByVal le As String)
        Try
            Dim idl As Integer = LedgerId(le)
            ' For an Integer, Nothing is 0, so this test catches the 0 that LedgerId returns for
            ' an unknown name or a failed lookup.
            If idl = Nothing Then
                MsgBox("Invalid Ledger.")
                Exit Sub
            End If
            Dim dr As Double = LedgerOpenDebit(le)
            Dim cr As Double = LedgerOpenCredit(le)
            ' Both sides go through cdate so that the text dates compare as dates. dp2.Text is
            ' placed directly into the SQL, so it has to be in a form cdate accepts.
            st = "select * from L" & idl & " where cdate(VDate) <= cdate('" & dp2.Text & "') " & " order by cdate(VDate)"
            adp = New System.Data.OleDb.OleDbDataAdapter(st, cn)
            Dim ds As New DataSet
            Dim j As Integer = adp.Fill(ds, "cha")
            For I As Integer = 0 To j - 1
                ' Columns 5 and 6 are summed as debit and credit amounts. Val turns blank or
                ' non-numeric text into 0 instead of throwing.
                dr += Val(ds.Tables("cha").Rows(I).Item(5).ToString)
                cr += Val(ds.Tables("cha").Rows(I).Item(6).ToString)
            Next
            Bal.Text = dr - cr
            Bal.Text = Val(Bal.Text) + Val(dAmt.Text)

        Catch ex As Exception
            MsgBox("Error." & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns column 8 of the first Ledger row named ln, or 0 when no row matches. If the query
    ''' throws, the message is shown and the function ends without a Return, so it yields 0.
    ''' </summary>
    Function LedgerOpenDebit(ByVal ln As String) As Double
        Try
            st = "select * from Ledger " & " where Lname=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Lname", ln)
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            ' For an Integer, comparing with Nothing is the same as comparing with 0, so this
            ' means "at least one row".
            If r <> Nothing Then
                Return Val(ds.Tables("cha").Rows(0).Item(8).ToString)
            Else
                Return 0.0
            End If
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Same lookup as LedgerOpenDebit but reads column 9. A missing row or an exception also yields
    ''' 0.
    ''' </summary>
    Function LedgerOpenCredit(ByVal ln As String) As Double
        Try
            st = "select * from Ledger " & " where Lname=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Lname", ln)
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            If r <> Nothing Then
                Return Val(ds.Tables("cha").Rows(0).Item(9).ToString)
            Else
                Return 0.0
            End If
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Column 0 of the matching Ledger row is the id used to form the L table name. A missing name
    ''' and a failed query both end in 0, which is what callers test for.
    ''' </summary>
    Function LedgerId(ByVal ln As String) As Integer
        Try
            st = "select * from Ledger " & " where Lname=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Lname", ln)
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            If r <> Nothing Then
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
    ''' Builds the statement in LedgerPrint in this order: copy the period's entries, prefix salary
    ''' rows with employee names, stamp period and heading, write the opening balance, write the
    ''' closing balance and the available balance, then show the report.
    ''' </summary>
    Private Sub print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print.Click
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
            ' idno carries the id into the insert below, which reads the table name from
            ' idno.Text.
            idno.Text = lid
            If cn.State = ConnectionState.Closed Then cn.Open()
            ' LedgerPrint is emptied on every run, so it only ever holds the statement being
            ' printed.
            st = "delete from LedgerPrint"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

            ' SELECT * copies every column in order, so the leading columns of LedgerPrint must
            ' line up with those of the L table. BETWEEN includes both dp1 and dp2.
            st = "insert into LedgerPrint SELECT * from L" & idno.Text & " where cdate(vDate) between cdate('" & dp1.Text & "') and cdate('" & dp2.Text & "') " & " order by cdate(vDate)"
            cmd = New OleDb.OleDbCommand(st, cn)
            r = cmd.ExecuteNonQuery()
            If r = 0 Then
                ' With no entries in the period, a single zero row dated dp2 is added so the
                ' report and the later reads still have a row.
                st = "insert into LedgerPrint(vNo,vDate,DrCr,Lname,vType,Debit,Credit,Remark) values(0,'" & dp2.Text & "','','','',0,0,'')"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()
            End If
            Dim ds2 As New DataSet
            st = "select * from LedgerPrint where Lname='Salary, Wages, Bonus & Advance'"
            adp = New System.Data.OleDb.OleDbDataAdapter(st, cn)
            Dim tProd As Integer = adp.Fill(ds2, "INV")
            Try

                For k As Integer = 0 To tProd - 1
                    Dim vno As Integer = Val(ds2.Tables("INV").Rows(k).Item(0).ToString)
                    Dim ds3 As New DataSet
                    st = "select * from BonusSalaryItem where vNo=" & vno
                    adp = New System.Data.OleDb.OleDbDataAdapter(st, cn)
                    Dim tProd1 As Integer = adp.Fill(ds3, "INV")
                    ' Only the first BonusSalaryItem row for the voucher is used. If there is
                    ' none, Rows(0) throws and the empty Catch ends the loop, leaving the
                    ' remaining salary rows without a prefix.
                    Dim empName As String = ds3.Tables("INV").Rows(0).Item(4).ToString
                    ' The parameter is prepended to the existing name, so employee "Emp1" turns
                    ' the row into "Emp1-Salary, Wages, Bonus & Advance".
                    st = "update LedgerPrint set Lname=?&Lname where Lname='Salary, Wages, Bonus & Advance' and vNo=" & vno
                    cmd = New OleDb.OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("@Prefix", empName & "-")
                    cmd.ExecuteNonQuery()
                Next
            Catch ex As Exception

            End Try

            st = "update LedgerPrint set Period='" & dp1.Text & " To " & dp2.Text & "'"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            ' Bank and cash ledgers get a "... Book" heading with an empty Type. Every other
            ' ledger keeps its own name and is typed as a ledger account.
            If leg.Text.Contains("C/A") Or leg.Text.Contains("OD") Or leg.Text.Contains("Cash") Then
                st = "update LedgerPrint set HeadLedger=?,Type=''"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("@HeadLedger", leg.Text & " Book")
            Else
                st = "update LedgerPrint set HeadLedger=?,Type='Ledger Account'"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("@HeadLedger", leg.Text)
            End If
            cmd.ExecuteNonQuery()
            '*****************************openbal 
            Dim dsOpenBal As New DataSet
            Dim opDr As Double = 0.0
            Dim opCr As Double = 0.0
            Dim ratio As String = ""
            st = "select * from Ledger where LName=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@LName", leg.Text)
            Dim dsOPB As New DataSet
            r = adp.Fill(dsOPB, "cha")
            If r <> 0 Then
                Dim odate As String = dsOPB.Tables("cha").Rows(0).Item(7).ToString
                opDr = dsOPB.Tables("cha").Rows(0).Item(8).ToString
                opCr = dsOPB.Tables("cha").Rows(0).Item(9).ToString
                ' Column 4 of the Ledger row is kept as text and later becomes the base of the
                ' available-balance remark.
                ratio = dsOPB.Tables("cha").Rows(0).Item(4).ToString
            End If
            dsOpenBal = New DataSet
            st = "SELECT * from L" & lid & " where cdate(vDate)< cdate('" & dp1.Text & "')"
            adp = New System.Data.OleDb.OleDbDataAdapter(st, cn)
            r = adp.Fill(dsOpenBal, "INV")
            Dim dr2 As Double = 0.0
            Dim cr2 As Double = 0.0
            For k As Integer = 0 To r - 1
                dr2 = dr2 + Val(dsOpenBal.Tables("INV").Rows(k).Item(5).ToString)
                cr2 = cr2 + Val(dsOpenBal.Tables("INV").Rows(k).Item(6).ToString)
            Next
            dr2 += opDr
            cr2 += opCr
            ' Opening position at dp1 is the stored opening amounts plus every entry dated before
            ' dp1. Example: 1000 Dr stored, plus entries of 500 debit and 200 credit, gives 1500 -
            ' 200 = 1300. A group containing "Expenses" flips the sign.
            Dim op1 As Double = dr2 - cr2
            If grp.Text.Contains("Expenses") Then
                op1 = -op1
            End If
            ' A positive net is written to OpenDebit with the label 'Cr', and anything else goes
            ' to OpenCredit with the label 'Dr'. For the 1300 above the row gets 'Cr' and
            ' OpenDebit 1300.
            If op1 > 0.0 Then
                st = "update LedgerPrint set OpenDate='" & dp1.Text & "',OpenDrCr='Cr',OpenDebit=" & op1 & ",OpenCredit=0"
            Else
                st = "update LedgerPrint set OpenDate='" & dp1.Text & "',OpenDrCr='Dr',OpenDebit=0,OpenCredit=" & Math.Abs(op1)
            End If
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

            opDr = 0.0 : opCr = 0.0
            Try

                ' When the ledger's own OpenDate falls on or after dp1, its stored opening amounts
                ' replace the computed opening, and OpenDate becomes that date.
                st = "select * from Ledger where LName=? and cdate('" & dp1.Text & "')<=cdate(OpenDate) "
                adp = New OleDb.OleDbDataAdapter(st, cn)
                adp.SelectCommand.Parameters.AddWithValue("@LName", leg.Text)
                dsOPB = New DataSet
                r = adp.Fill(dsOPB, "cha")
                If r <> 0 Then
                    Dim odate As String = dsOPB.Tables("cha").Rows(0).Item(7).ToString
                    opDr = dsOPB.Tables("cha").Rows(0).Item(8).ToString
                    opCr = dsOPB.Tables("cha").Rows(0).Item(9).ToString
                    ' One-sided amounts are written as they are, for example 0 debit and 400
                    ' credit gives 'Dr' with OpenCredit 400. When both are set, only their
                    ' difference is written, for example 700 and 300 gives 'Cr' with OpenDebit
                    ' 400.
                    If opDr = 0 And Not opCr = 0 Then
                        st = "update LedgerPrint set OpenDate='" & odate & "',OpenDrCr='Dr',OpenDebit=0,OpenCredit=" & opCr
                    ElseIf opCr = 0 And Not opDr = 0 Then
                        st = "update LedgerPrint set OpenDate='" & odate & "',OpenDrCr='Cr',OpenDebit=" & opDr & ",OpenCredit=0"
                    ElseIf opCr = 0 And opDr = 0 Then
                        st = "update LedgerPrint set OpenDate='" & odate & "',OpenDrCr='',OpenDebit=0,OpenCredit=0"
                    ElseIf opDr - opCr > 0 Then
                        st = "update LedgerPrint set OpenDate='" & odate & "',OpenDrCr='Cr',OpenDebit=" & (opDr - opCr) & ",OpenCredit=0"
                    Else
                        st = "update LedgerPrint set OpenDate='" & odate & "',OpenDrCr='Dr',OpenDebit=0,OpenCredit=" & Math.Abs(opDr - opCr)
                    End If
                    cmd = New OleDb.OleDbCommand(st, cn)
                    cmd.ExecuteNonQuery()
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
            '*****************************openbal end

            dsOpenBal = New DataSet
            st = "select * from LedgerPrint order by cdate(vDate)"
            ' This stPrint value is replaced before the report opens.
            stPrint = st
            adp = New System.Data.OleDb.OleDbDataAdapter(st, cn)
            r = adp.Fill(dsOpenBal, "INV")
            Dim dr4 As Double = 0.0
            Dim cr4 As Double = 0.0
            Try

                For k As Integer = 0 To r - 1
                    dr4 = dr4 + Val(dsOpenBal.Tables("INV").Rows(k).Item(5).ToString)
                    cr4 = cr4 + Val(dsOpenBal.Tables("INV").Rows(k).Item(6).ToString)
                Next
                ' Columns 13 and 14 of the first row are added once on top of the summed entry
                ' columns. Any error here is ignored, and the totals stay as far as they got.
                dr4 = dr4 + Val(dsOpenBal.Tables("INV").Rows(0).Item(13).ToString)
                cr4 = cr4 + Val(dsOpenBal.Tables("INV").Rows(0).Item(14).ToString)
            Catch ex As Exception

            End Try

            Dim op2 As Double = dr4 - cr4
            ' A positive closing net is written to CloseCredit with the label 'Dr', and a zero or
            ' negative one to CloseDebit with the label 'Cr'.
            If op2 > 0 Then
                st = "update LedgerPrint set CloseDrCr='Dr',CloseDebit=0,CloseCredit=" & Math.Abs(op2)
            Else
                st = "update LedgerPrint set CloseDrCr='Cr',CloseDebit=" & Math.Abs(op2) & ",CloseCredit=0"
            End If
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            Dim op3 As String = ""
            If op2 > 0 Then
                ' The plus is evaluated before the string join, so ratio 5000 with op2 1300 gives
                ' "Available Balance=6300", and op2 -200 gives 4800.
                op3 = "Available Balance=" & Val(ratio) + Math.Abs(op2)
            Else
                op3 = "Available Balance=" & Val(ratio) - Math.Abs(op2)
            End If
            st = "update LedgerPrint set Remark='" & op3 & "'"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

            ' Type and stPrint are set before RepotPRINT is created, so the report sees the final
            ' query, ordered by date and then by name.
            Type = "Ledger"
            st = "select * from LedgerPrint order by cdate(vDate),Lname"
            stPrint = st
            Dim RV As New RepotPRINT
            RV.Show()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            ' The shared connection is closed even after an error. The other handlers use only
            ' adapters, and Fill opens and closes a closed connection by itself.
            cn.Close()
        End Try
    End Sub

    Private Sub BankBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub disp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles disp.Click

    End Sub

End Class
