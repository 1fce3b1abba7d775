Imports System.Data.OleDb
Partial Public Class LedgerEntry
    Inherits System.Windows.Forms.Form

    Private Sub print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print.Click
        Try
            If leg.Text = "" Then
                MsgBox("Select Ledger  Name.")
                Exit Sub
            End If
            Dim n As Integer

            n = LedgerId(leg.Text)
            If n = 0 Then
                MsgBox("Select Ledger Correctly.")
                Exit Sub
            End If
            idno.Text = n
            ' vDate is a Text column, so it goes through cdate to sort by date and not as a
            ' string.
            st = "select * from L" & n & " order by cdate(VDate),VNo"
            dispVoucher(st)
            If cn.State = ConnectionState.Closed Then cn.Open()
            st = "delete from LedgerPrint"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            ' LedgerPrint was emptied first, so it holds only this statement. SELECT * relies on
            ' LedgerPrint's leading columns matching the L table column order.
            st = "insert into LedgerPrint SELECT * from L" & idno.Text & " where cdate(vDate) between cdate('" & dp1.Text & "') and cdate('" & dp2.Text & "') "
            st = st & " order by cdate(vDate)"
            cmd = New OleDbCommand(st, cn)
            r = cmd.ExecuteNonQuery()
            ' When no voucher falls in the range, a placeholder row with vNo 0, dated to the range
            ' end, is added. The later updates have no WHERE clause and write the heading, opening
            ' and closing figures onto every row, so they need at least one row to land on.
            If r = 0 Then
                st = "insert into LedgerPrint(vNo,vDate,DrCr,Lname,vType,Debit,Credit,Remark) values(0,'" & dp2.Text & "','','','',0,0,'')"
                cmd = New OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()
            End If

            Dim ds1 As New DataSet
            Dim oVNo As Integer
            Dim opVNo As String
            Dim vTy As String
            st = "select * from LedgerPrint where (Lname like '%PADDY' OR Lname like '%RICE') and (vType='Purchase Journal' or vType='Sale Journal')"
            adp = New OleDbDataAdapter(st, cn)
            Dim pi As Integer = adp.Fill(ds1, "INV")

            Try
                For i As Integer = 0 To pi - 1
                    ' These positions follow the L table layout (vNo, vDate, DrCr, Lname, vType,
                    ' ...). So opVNo holds the voucher date, vTy holds the Lname text, and opT
                    ' holds the voucher type.
                    oVNo = Val(ds1.Tables("INV").Rows(i).Item(0).ToString)
                    opVNo = ds1.Tables("INV").Rows(i).Item(1).ToString
                    vTy = ds1.Tables("INV").Rows(i).Item(3).ToString

                    Dim opLName As String
                    Dim opDebit As String
                    Dim opT, opDet As String
                    opT = ds1.Tables("INV").Rows(i).Item(4).ToString
                    Dim dsItem As New DataSet

                    Dim pp As Integer = 0
                    st = ""
                    If opT = "Purchase Journal" And vTy.Contains("PADDY") Then
                        st = "select Commodity,Amount from PaddyItem where Receipt_NO=(select Receipt_NO from PaddyMaster where vNo=" & oVNo & ")"
                    ElseIf opT = "Sale Journal" And (vTy.Contains("RICE") Or vTy.Contains("HUSK")) Then
                        st = "select Commodity,NetAmt,BrandName from SaleItem where Challan=(select Challan from SaleMaster where vNo=" & oVNo & ")"
                    ElseIf opT = "Purchase Journal" And vTy.Contains("RICE") Then
                        st = "select Commodity,NetAmt,BrandName from PurchaseRiceItem where Challan=(select Challan from PurchaseRiceMaster where vNo=" & oVNo & ")"
                    End If

                    Try
                        If st <> "" Then
                            adp = New OleDbDataAdapter(st, cn)
                            pp = adp.Fill(dsItem, "INV")
                        End If

                    Catch ex As Exception

                    End Try
                    For ii As Integer = 0 To pp - 1
                        opLName = dsItem.Tables("INV").Rows(ii).Item(0).ToString
                        opDebit = dsItem.Tables("INV").Rows(ii).Item(1).ToString
                        opDet = ""
                        Try
                            ' The PaddyItem query returns only two columns, so Item(2) throws
                            ' there and opDet stays empty.
                            opDet = ", " & dsItem.Tables("INV").Rows(ii).Item(2).ToString
                        Catch ex As Exception

                        End Try
                        ' The first item replaces the voucher row's own Lname text. Each further
                        ' item becomes an extra row with Debit and Credit set to 0, so the totals
                        ' do not change. A voucher with 3 items gives 1 update and 2 inserts.
                        If ii = 0 Then
                            st = "update LedgerPrint set Lname=? where vNo=" & oVNo
                            cmd = New OleDbCommand(st, cn)
                            ' This gives text such as "Commodity, Brand - Rs.1250.00", with the
                            ' amount always shown to two decimals.
                            cmd.Parameters.AddWithValue("?", opLName & opDet & " - Rs." & Format(Val(opDebit), "0.00"))
                            cmd.ExecuteNonQuery()
                        Else
                            st = "insert into LedgerPrint(vNo,vDate,Lname,vType,Debit,Credit) "
                            st = st & "values(" & oVNo & ",?,?,?,0,0)"
                            cmd = New OleDbCommand(st, cn)
                            cmd.Parameters.AddWithValue("?", opVNo)
                            cmd.Parameters.AddWithValue("?", opLName & opDet & " - Rs." & Format(Val(opDebit), "0.00"))
                            cmd.Parameters.AddWithValue("?", opT)
                            cmd.ExecuteNonQuery()
                        End If
                    Next

                    Dim opLName1, opDr1 As String
                    Dim opLName2, opDr2 As String
                    Dim opLName3, opDr3 As String
                    Dim ds2 As New DataSet

                    Dim pp2 As Integer = 0
                    st = ""
                    If opT = "Purchase Journal" And vTy.Contains("RICE") Then
                        st = "select mm.Vehicle,OtherCharge,OtherChargeAmt,OtherCharge2,OtherChargeAmt2,OtherCharge3,OtherChargeAmt3 from "
                        st = st & "PurchaseRiceMaster mm  where vNo=" & oVNo
                    ElseIf opT = "Sale Journal" And (vTy.Contains("RICE") Or vTy.Contains("HUSK")) Then
                        st = "select mm.Vehicle,OtherCharge,OtherChargeAmt,OtherCharge2,OtherChargeAmt2,OtherCharge3,OtherChargeAmt3 from "
                        st = st & "SaleMaster mm  where vNo=" & oVNo
                    End If

                    Try
                        If st <> "" Then
                            adp = New OleDbDataAdapter(st, cn)
                            pp2 = adp.Fill(ds2, "INV")
                        End If
                    Catch ex As Exception

                    End Try

                    ' A charge row is added only when its amount is non-zero. Its Debit and Credit
                    ' are 0, so it is printed as detail and does not change the balance.
                    If pp2 <> 0 Then
                        opLName1 = ds2.Tables("INV").Rows(0).Item(1).ToString
                        opDr1 = ds2.Tables("INV").Rows(0).Item(2).ToString
                        If Val(opDr1) <> 0 Then
                            vTy = opLName1
                            opDebit = opDr1

                            Try
                                st = "insert into LedgerPrint(vNo,vDate,Lname,vType,Debit,Credit) values(" & oVNo & ",?,?,?,0,0)"
                                cmd = New OleDbCommand(st, cn)
                                cmd.Parameters.AddWithValue("?", opVNo)
                                cmd.Parameters.AddWithValue("?", vTy & " - Rs." & Format(Val(opDebit), "0.00"))
                                cmd.Parameters.AddWithValue("?", opT)
                                cmd.ExecuteNonQuery()
                            Catch ex As Exception

                            End Try
                        End If
                        opLName2 = ds2.Tables("INV").Rows(0).Item(3).ToString
                        opDr2 = ds2.Tables("INV").Rows(0).Item(4).ToString
                        If Val(opDr2) <> 0 Then
                            vTy = opLName2
                            opDebit = opDr2

                            Try
                                st = "insert into LedgerPrint(vNo,vDate,Lname,vType,Debit,Credit) values(" & oVNo & ",?,?,?,0,0)"
                                cmd = New OleDbCommand(st, cn)
                                cmd.Parameters.AddWithValue("?", opVNo)
                                cmd.Parameters.AddWithValue("?", vTy & " - Rs." & Format(Val(opDebit), "0.00"))
                                cmd.Parameters.AddWithValue("?", opT)
                                cmd.ExecuteNonQuery()
                            Catch ex As Exception

                            End Try
                        End If
                        opLName3 = ds2.Tables("INV").Rows(0).Item(5).ToString
                        opDr3 = ds2.Tables("INV").Rows(0).Item(6).ToString
                        If Val(opDr3) <> 0 Then
                            vTy = opLName3
                            opDebit = opDr3

                            Try
                                st = "insert into LedgerPrint(vNo,vDate,Lname,vType,Debit,Credit) values(" & oVNo & ",?,?,?,0,0)"
                                cmd = New OleDbCommand(st, cn)
                                cmd.Parameters.AddWithValue("?", opVNo)
                                cmd.Parameters.AddWithValue("?", vTy & " - Rs." & Format(Val(opDebit), "0.00"))
                                cmd.Parameters.AddWithValue("?", opT)
                                cmd.ExecuteNonQuery()
                            Catch ex As Exception

                            End Try
                        End If
                    End If

                Next
            Catch ex As Exception

            End Try

            ' This must run after every row, including the added item and charge rows, exists. It
            ' sets the period on all of them.
            st = "update LedgerPrint set Period='" & dp1.Text & " To " & dp2.Text & "'"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

            ' Names containing C/A, OD or Cash get " Book" added to the heading and a blank Type.
            ' All other ledgers are headed as a Ledger Account.
            If leg.Text.Contains("C/A") Or leg.Text.Contains("OD") Or leg.Text.Contains("Cash") Then
                st = "update LedgerPrint set HeadLedger=? & ' Book',Type=''"
            Else
                st = "update LedgerPrint set HeadLedger=?,Type='Ledger Account'"
            End If
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", leg.Text)
            cmd.ExecuteNonQuery()

            Dim ds As New DataSet
            Dim co1, co3 As Double
            Dim co4 As Double = 0
            ' This local co2 hides the co2 label field for the rest of this method. The local
            ' opDat strings below also hide the opDat picker.
            Dim co2 As Double = 0
            st = "select * from Ledger where LName=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", leg.Text)
            Dim d As New DataSet
            r = adp.Fill(d, "cha")
            If r <> 0 Then
                Dim opDat As String
                ' Ledger columns 7, 8 and 9 hold the opening date and two opening amounts, in the
                ' order DealerCreate inserts them.
                opDat = d.Tables("cha").Rows(0).Item(7).ToString()
                co2 = d.Tables("cha").Rows(0).Item(8).ToString()
                co4 = d.Tables("cha").Rows(0).Item(9).ToString()
            End If


            ds = New DataSet
            st = "SELECT * from L" & n & " where cdate(vDate)< cdate('" & dp1.Text & "')"
            adp = New OleDbDataAdapter(st, cn)
            r = adp.Fill(ds, "INV")
            Dim co5 As Double = 0
            Dim co6 As Double = 0
            For i As Integer = 0 To r - 1
                co5 = co5 + Val(ds.Tables("INV").Rows(i).Item(5).ToString)
                co6 = co6 + Val(ds.Tables("INV").Rows(i).Item(6).ToString)
            Next
            ' The opening balance is all entries dated before dp1 plus the ledger's stored opening
            ' amounts. With earlier debits of 500, credits of 200 and a stored 100/0, co1 is 400.
            co5 = co5 + co2
            co6 = co6 + co4

            co1 = co5 - co6
            ' The sign is flipped for ledgers in an Expenses group before the Dr/Cr side is
            ' chosen.
            If grp.Text.Contains("Expenses") Then
                co1 = -(co1)
            End If

            If co1 > 0 Then
                st = "update LedgerPrint set OpenDate='" & dp1.Text & "',OpenDrCr='Cr',OpenDebit=" & co1 & ",OpenCredit=0"
            Else
                st = "update LedgerPrint set OpenDate='" & dp1.Text & "',OpenDrCr='Dr',OpenDebit=0,OpenCredit=" & Math.Abs(co1)
            End If
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            co2 = 0
            co4 = 0
            Try
                ' If dp1 is on or before the ledger's own OpenDate, the stored opening figures and
                ' date replace the balance computed above.
                st = "select * from Ledger where LName=? and cdate('" & dp1.Text & "')<=cdate(OpenDate) "
                adp = New OleDbDataAdapter(st, cn)
                adp.SelectCommand.Parameters.AddWithValue("?", leg.Text)
                d = New DataSet
                r = adp.Fill(d, "cha")
                If r <> 0 Then
                    Dim opDat As String
                    opDat = d.Tables("cha").Rows(0).Item(7).ToString()
                    co2 = d.Tables("cha").Rows(0).Item(8).ToString()
                    co4 = d.Tables("cha").Rows(0).Item(9).ToString()
                    If co2 = 0 And co4 <> 0 Then
                        st = "update LedgerPrint set OpenDate='" & opDat & "',OpenDrCr='Dr',OpenDebit=0,OpenCredit=" & co4
                    ElseIf co4 = 0 And co2 <> 0 Then
                        st = "update LedgerPrint set OpenDate='" & opDat & "',OpenDrCr='Cr',OpenDebit=" & co2 & ",OpenCredit=0"
                    ElseIf co4 = 0 And co2 = 0 Then
                        st = "update LedgerPrint set OpenDate='" & opDat & "',OpenDrCr='',OpenDebit=0,OpenCredit=0"
                    End If

                    cmd = New OleDbCommand(st, cn)
                    cmd.ExecuteNonQuery()
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

            ds = New DataSet
            st = "select * from LedgerPrint order by cdate(vDate)"
            stPrint = st
            adp = New OleDbDataAdapter(st, cn)
            r = adp.Fill(ds, "INV")
            co2 = 0
            co1 = 0
            Try
                For i As Integer = 0 To r - 1
                    co2 = co2 + Val(ds.Tables("INV").Rows(i).Item(5).ToString)
                    co1 = co1 + Val(ds.Tables("INV").Rows(i).Item(6).ToString)
                Next
                ' The opening amounts above were written to every row, so the first row is enough
                ' to read columns 13 and 14. The placeholder row means row 0 exists even for an
                ' empty range.
                co2 = co2 + Val(ds.Tables("INV").Rows(0).Item(13).ToString)
                co1 = co1 + Val(ds.Tables("INV").Rows(0).Item(14).ToString)
            Catch ex As Exception
            End Try
            co3 = co2 - co1
            ' A positive co3 is written as 'Dr' with the amount in CloseCredit. Otherwise it is
            ' written as 'Cr' with the amount in CloseDebit.
            If co3 > 0 Then
                st = "update LedgerPrint set CloseDrCr='Dr',CloseDebit=0,CloseCredit=" & Math.Abs(co3)
            Else
                st = "update LedgerPrint set CloseDrCr='Cr',CloseDebit=" & Math.Abs(co3) & ",CloseCredit=0"
            End If
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

            [Type] = "Ledger"
            st = "select * from LedgerPrint order by cdate(vDate),vno"
            stPrint = st
            Dim rp As New RepotPRINT
            rp.Show()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            ' This also runs after the early Exit Sub paths, and closing an already closed
            ' connection does nothing.
            cn.Close()
        End Try
    End Sub

    Private Sub DealerCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DealerCreate.Click
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()
            Dim str1 As String = "Dsn=dalmia"
            Dim cn1 As New Odbc.OdbcConnection(str1)
            Dim cmd1 As New Odbc.OdbcDataAdapter
            str1 = "select * from Dealer order by Dname"
            cmd1 = New Odbc.OdbcDataAdapter(str1, cn1)

            Dim dsDealer As New DataSet
            ' Fill opens and closes cn1 by itself, so it is never opened explicitly.
            Dim dealerCount As Integer = cmd1.Fill(dsDealer, "cha")
            Dim ii As Double = 0
            Dim opDNo As Integer
            Dim opLName, opName, groupMain, groupSub, dealerMain, dealerSub As String
            For i As Integer = 0 To dealerCount - 1
                Try
                    ' Substring(6) throws when column 0 is shorter than 6 characters. The Catch
                    ' below then skips only that dealer, and the loop goes on with the rest.
                    opLName = dsDealer.Tables("cha").Rows(i).Item(2).ToString & "(" & dsDealer.Tables("cha").Rows(i).Item(0).ToString.Substring(6) & ")"
                    opName = dsDealer.Tables("cha").Rows(i).Item(2).ToString
                    groupMain = dsDealer.Tables("cha").Rows(i).Item(1).ToString
                    groupSub = dsDealer.Tables("cha").Rows(i).Item(0).ToString
                    opDNo = 0

                    ' The maximum is read again for every dealer because each insert raises it. An
                    ' empty Ledger table gives an empty value, and numbering then starts at 1.
                    Dim stMax As String = "select max(IDno) from Ledger"
                    adp = New OleDbDataAdapter(stMax, cn)
                    ds1 = New DataSet
                    r = adp.Fill(ds1, "cha")
                    If ds1.Tables("cha").Rows(0).Item(0).ToString = "" Then
                        opDNo = 1
                    Else
                        opDNo = Val(ds1.Tables("cha").Rows(0).Item(0).ToString) + 1
                    End If

                    dealerMain = "M.R.Dealer"
                    dealerSub = "M.R.Dealer"

                    ' The last three values become the opening date and opening amounts that the
                    ' statement code reads as columns 7 to 9.
                    st = "insert into Ledger values(" & opDNo & ",?,?,?,?,?,?,'" & opDat.Text & "',0,0,'')"
                    cmd = New OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", opLName)
                    cmd.Parameters.AddWithValue("?", dealerMain)
                    cmd.Parameters.AddWithValue("?", dealerSub)
                    cmd.Parameters.AddWithValue("?", groupSub)
                    cmd.Parameters.AddWithValue("?", opName)
                    cmd.Parameters.AddWithValue("?", groupMain)
                    cmd.ExecuteNonQuery()
                    ' Each new ledger gets its own L<IDno> table. The statement code reads this
                    ' table by column position, so its layout must stay the same.
                    st = "Create table L" & opDNo & "(vNo number primary key,vDate Text,DrCr Text,Lname Text,vType Text,Debit Number,Credit Number,Remark Text)"
                    cmd = New OleDbCommand(st, cn)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception

                End Try

            Next
            MsgBox("Done")


        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub sho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        coL.Visible = True
        st = "select * from Ledger order by LName"
        adp = New OleDbDataAdapter(st, cn)
        Dim ds As New DataSet
        dg1.DataSource = ds
        r = adp.Fill(ds, "cha")
        co2.Text = r
        legL.Items.Clear()
        For i As Integer = 0 To r - 1
            ' Column 1 is the ledger name, following the Ledger insert order.
            legL.Items.Add(ds.Tables("cha").Rows(i).Item(1).ToString)
        Next
        co.Text = r
        dg1.DataSource = ds
        dg1.DataMember = "cha"
    End Sub
    Public Function LedgerId(ByVal ln As String) As Integer
        Try
            st = "select * from Ledger  where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Lname", If(ln, ""))
            Dim ds As New DataSet()
            r = adp.Fill(ds, "cha")
            ' r is the number of rows filled, and any nonzero count is True. Column 0 of the first
            ' match is the ledger id.
            If r Then
                Return Val(ds.Tables("cha").Rows(0)(0).ToString)
            Else
                Return 0
            End If
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Shows the rows of the given query in dg1, puts the row count in co, and totals columns six
    ''' and seven.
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
            Dim td, tc As Double
            td = 0 : tc = 0
            For i = 0 To r - 1
                ' Val reads blank or non-numeric cells as 0. Amounts of 100 and 250.5 give totD
                ' "350.50".
                td = td + Val(ds.Tables("cha").Rows(i).Item(5).ToString)
                tc = tc + Val(ds.Tables("cha").Rows(i).Item(6).ToString)
            Next
            totD.Text = Format(td, "0.00")
            totc.Text = Format(tc, "0.00")
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Sub

End Class
