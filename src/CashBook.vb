' Builds the cash book report. It fills the LedgerPrint table with the Cash ledger's entries
' between the dates in dp1 and dp2, and it stamps opening and closing balances onto every row.
' LedgerId turns a ledger name into the numeric id that picks the per-ledger table L<id>.
' print_Click then deletes, inserts and updates LedgerPrint in order, on the shared connection cn.
' It sets stPrint and opens RepotPRINT.
Imports System.Data.OleDb
Public Class CashBook

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns column 0 of the first Ledger row whose Lname matches. If no row matches, it shows a
    ''' message and returns 0. If the query throws, it also shows a message, and the function
    ''' returns 0, the Integer default.
    ''' </summary>
    Function LedgerId(ByVal ln As String) As Integer

        Try
            st = "select * from Ledger  where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Lname", ln)
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            If r <> 0 Then
                LedgerId = Val(ds.Tables("cha").Rows(0).Item(0).ToString)
            Else
                MsgBox("Invalid Ledger-" + ln)
                LedgerId = 0
            End If
        Catch ex As Exception
            MsgBox("Not Created." + ex.ToString)
        End Try
    End Function
    Private Sub print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print.Click
        Try
            ' The connection is opened only if it is closed. The Finally block closes it again
            ' whether or not the report steps succeed.
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            Dim lid As Integer
            lid = LedgerId("Cash")
            Dim leg As String = "Cash"
            ' LedgerPrint is a scratch table that is rebuilt on every click, so rows from earlier
            ' runs are cleared first.
            st = "delete from LedgerPrint"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

            st = "insert into LedgerPrint SELECT * from L" & lid & " where cdate(vDate) between cdate('" & dp1.Text & "') and cdate('" & dp2.Text & "')  order by cdate(vDate)"
            cmd = New OleDbCommand(st, cn)
            r = cmd.ExecuteNonQuery
            ' If no entries fall in the range, one placeholder row is added, dated dp2 with zero
            ' amounts. This keeps LedgerPrint from being empty when the updates below run and when
            ' row 0 is read for the closing balance.
            If r = 0 Then
                st = "insert into LedgerPrint(vNo,vDate,DrCr,Lname,vType,Debit,Credit,Remark) values(0,'" & dp2.Text & "','','','',0,0,'')"
                cmd = New OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()
            End If
            Dim dsi As New DataSet
            st = "select * from LedgerPrint where Lname='Salary, Wages, Bonus & Advance'"
            adp = New OleDbDataAdapter(st, cn)
            Dim ti As Integer
            ti = adp.Fill(dsi, "INV")
            Dim iii As Integer
            Dim jno As Integer
            Try
                ' For each salary voucher, column 4 of its first BonusSalaryItem row is put in
                ' front of the ledger name, as "<value>-Salary, Wages, Bonus & Advance". A voucher
                ' with no item row makes Rows(0) throw, and the catch then silently skips all
                ' vouchers that remain.
                For iii = 0 To ti - 1
                    jno = Val(dsi.Tables("INV").Rows(iii).Item(0).ToString)


                    Dim dsi1 As New DataSet
                    Dim tii As Integer

                    st = "select * from BonusSalaryItem where vNo=" & jno & ""
                    adp = New OleDbDataAdapter(st, cn)
                    tii = adp.Fill(dsi1, "INV")
                    Dim cna As String
                    cna = dsi1.Tables("INV").Rows(0).Item(4).ToString

                    st = "update LedgerPrint set Lname=? & '-' & Lname where Lname='Salary, Wages, Bonus & Advance' and vNo=" & jno
                    cmd = New OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("@cna", cna)
                    cmd.ExecuteNonQuery()
                Next
            Catch ex As Exception

            End Try
            ' This update and the ones below have no WHERE clause, so each row carries the same
            ' period, heading and opening/closing figures.
            st = "update LedgerPrint set Period='" & dp1.Text & " To " & dp2.Text & "'"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            ' leg is fixed to "Cash" above, so this test always takes the first branch and gives
            ' HeadLedger 'Cash Book'.
            If leg.Contains("C/A") = True Or leg.Contains("OD") = True Or leg.Contains("Cash") Then

                st = "update LedgerPrint set HeadLedger='" & leg & " Book',Type=''"

            Else
                st = "update LedgerPrint set HeadLedger='" & leg & "',Type='Ledger Account'"
            End If
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            Dim ds As New DataSet

            Dim cl As Double
            cl = 0
            Dim co As Double
            co = 0
            st = "select * from Ledger where LName='" & leg & "'"
            adp = New OleDbDataAdapter(st, cn)
            Dim dsc As New DataSet
            r = adp.Fill(dsc, "cha")
            If r <> 0 Then
                Dim odate As String
                odate = dsc.Tables("cha").Rows(0).Item(7).ToString
                ' Columns 8 and 9 are converted from text to Double implicitly. Non-numeric text
                ' throws and ends the whole report through the outer catch.
                cl = dsc.Tables("cha").Rows(0).Item(8).ToString
                co = dsc.Tables("cha").Rows(0).Item(9).ToString
            End If
            ds = New DataSet
            st = "SELECT * from L" & lid & " where cdate(vDate)< cdate('" & dp1.Text & "')"
            adp = New OleDbDataAdapter(st, cn)
            r = adp.Fill(ds, "INV")
            Dim creD As Double
            creD = 0
            Dim debD As Double
            debD = 0
            ' The opening balance is the sum of column 5 minus the sum of column 6 over entries
            ' before dp1, plus the stored columns 8 and 9. For example, 500 and 200 from entries,
            ' with 100 and 0 stored, give 600 − 200 = 400, which is written as 'Cr' with OpenDebit
            ' 400.
            For i As Integer = 0 To r - 1
                creD = creD + (Val(ds.Tables("INV").Rows(i).Item(5).ToString))
                debD = debD + (Val(ds.Tables("INV").Rows(i).Item(6).ToString))
            Next
            creD = creD + cl
            debD = debD + co
            Dim balD As Double
            balD = creD - debD
            If balD > 0 Then
                st = "update LedgerPrint set OpenDate='" & dp1.Text & "',OpenDrCr='Cr',OpenDebit=" & balD & ",OpenCredit=0"
            Else
                st = "update LedgerPrint set OpenDate='" & dp1.Text & "',OpenDrCr='Dr',OpenDebit=0,OpenCredit=" & Math.Abs(balD)
            End If
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            cl = 0
            co = 0
            Try
                ' This block runs only when the ledger's own opening date is on or after dp1. The
                ' stored amounts then replace the computed opening and are dated with that opening
                ' date. For example, 300 and 100 give 'Cr' 200, while 0 and 50 give 'Dr'
                ' OpenCredit 50.
                st = "select * from Ledger where LName='" & leg & "' and cdate('" & dp1.Text & "')<=cdate(OpenDate) "
                adp = New OleDbDataAdapter(st, cn)
                dsc = New DataSet
                r = adp.Fill(dsc, "cha")
                If r <> 0 Then
                    Dim odate As String
                    odate = dsc.Tables("cha").Rows(0).Item(7).ToString
                    cl = dsc.Tables("cha").Rows(0).Item(8).ToString
                    co = dsc.Tables("cha").Rows(0).Item(9).ToString
                    If cl = 0 And co <> 0 Then
                        st = "update LedgerPrint set OpenDate='" & odate & "',OpenDrCr='Dr',OpenDebit=0,OpenCredit=" & co
                    ElseIf co = 0 And cl <> 0 Then
                        st = "update LedgerPrint set OpenDate='" & odate & "',OpenDrCr='Cr',OpenDebit=" & cl & ",OpenCredit=0"
                    ElseIf co = 0 And cl = 0 Then
                        st = "update LedgerPrint set OpenDate='" & odate & "',OpenDrCr='',OpenDebit=0,OpenCredit=0"
                    ElseIf cl - co > 0 Then
                        st = "update LedgerPrint set OpenDate='" & odate & "',OpenDrCr='Cr',OpenDebit=" & (cl - co) & ",OpenCredit=0"
                    Else
                        st = "update LedgerPrint set OpenDate='" & odate & "',OpenDrCr='Dr',OpenDebit=0,OpenCredit=" & Math.Abs(cl - co)
                    End If
                    cmd = New OleDbCommand(st, cn)
                    cmd.ExecuteNonQuery()
                End If
            Catch ex As Exception
                ' A failure here is reported, but the report still goes on with the opening
                ' figures computed earlier.
                MsgBox(ex.ToString)
            End Try


            ds = New DataSet
            st = "select * from LedgerPrint order by cdate(vDate)"
            stPrint = st
            adp = New OleDbDataAdapter(st, cn)
            r = adp.Fill(ds, "INV")
            Dim crd As Double
            crd = 0

            Dim drd As Double
            drd = 0
            Try
                ' The closing figure is the totals of columns 5 and 6 over all LedgerPrint rows,
                ' plus columns 13 and 14 of row 0. Reading row 0 is enough because every row holds
                ' the same opening values. Any error leaves the partial totals in place.
                For i As Integer = 0 To r - 1

                    crd = crd + (Val(ds.Tables("INV").Rows(i).Item(5).ToString))
                    drd = drd + (Val(ds.Tables("INV").Rows(i).Item(6).ToString))
                Next
                crd = (crd + Val(ds.Tables("INV").Rows(0).Item(13).ToString))
                drd = (drd + Val(ds.Tables("INV").Rows(0).Item(14).ToString))
            Catch ex As Exception

            End Try
            Dim clbaL As Double
            clbaL = crd - drd
            ' A positive difference is written as 'Dr' in CloseCredit, and zero or a negative
            ' difference as 'Cr' in CloseDebit. For example, 900 − 1000 gives 'Cr' with CloseDebit
            ' 100.
            If clbaL > 0 Then
                st = "update LedgerPrint set CloseDrCr='Dr',CloseDebit=0,CloseCredit=" & Math.Abs(clbaL)
            Else
                st = "update LedgerPrint set CloseDrCr='Cr',CloseDebit=" & Math.Abs(clbaL) & ",CloseCredit=0"
            End If
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()


            Type = "Ledger"

            ' stPrint is overwritten with an ordering by date and then voucher number, right
            ' before RepotPRINT is shown. The Finally block closes cn once the form is shown.
            st = "select * from LedgerPrint order by cdate(vDate),vno"
            stPrint = st
            Dim f As New RepotPRINT
            f.Show()


        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

End Class
