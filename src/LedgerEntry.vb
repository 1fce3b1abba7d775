' Maintains ledger accounts kept in an OLE DB database. Each Ledger row (IDno, LName, gName,
' gNature, HeadType, PName, Address, OpenDate, OpenDr, OpenCr, Remark) owns a voucher table named
' L followed by its IDno, which is created, emptied and dropped alongside it. The list and grid
' handlers read Ledger through fillList and showLedger, which fill the form's boxes and the dg1
' grid, while creat, updat and remov write Ledger through the shared cmd and addLedgerValues. The
' print handler rebuilds the LedgerPrint table from one ledger's vouchers for a date range, stamps
' period, heading, opening and closing balances on its rows, and opens RepotPRINT. All database
' work goes through the fields cn, cmd, adp, st and r, so each method overwrites what the previous
' one left there, and handlers that open cn close it in Finally.
Imports System.Data.OleDb
Partial Public Class LedgerEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the printable statement for the ledger named in leg over dp1 to dp2 by refilling
    ''' LedgerPrint in stages. It copies the vouchers in range, expands grain journal vouchers into
    ''' item and charge lines, stamps period, heading and balances, then opens RepotPRINT. Every
    ''' UPDATE here has no WHERE, so each stage relies on LedgerPrint holding only this run's rows.
    ''' </summary>
    Private Sub print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print.Click
        Try
            If leg.Text = "" Then
                MsgBox("Select Ledger  Name.")
                Exit Sub
            End If
            Dim n As Integer

            ' LedgerId returns 0 both when no Ledger row has this name and when the lookup fails,
            ' so either case stops here.
            n = LedgerId(leg.Text)
            If n = 0 Then
                MsgBox("Select Ledger Correctly.")
                Exit Sub
            End If
            ' idno is filled so the copy below can build the L table name from it.
            idno.Text = n
            st = "select * from L" & n & " order by cdate(VDate),VNo"
            ' dg1 shows the whole ledger with its totals, not only the dates in range.
            dispVoucher(st)
            If cn.State = ConnectionState.Closed Then cn.Open()
            ' Emptying LedgerPrint first is what lets the later updates without WHERE touch only
            ' this ledger's rows.
            st = "delete from LedgerPrint"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            ' vDate is Text in the L tables, so both sides go through cdate to compare as dates
            ' rather than as strings. SELECT * fills the leading eight columns of LedgerPrint in
            ' the L table order.
            st = "insert into LedgerPrint SELECT * from L" & idno.Text & " where cdate(vDate) between cdate('" & dp1.Text & "') and cdate('" & dp2.Text & "') "
            st = st & " order by cdate(vDate)"
            cmd = New OleDbCommand(st, cn)
            r = cmd.ExecuteNonQuery()
            ' With no voucher in range, a blank row (vNo 0, dated dp2) is added so the period,
            ' heading and balance updates still have a row to carry them, and Rows(0) exists for
            ' the closing sum.
            If r = 0 Then
                st = "insert into LedgerPrint(vNo,vDate,DrCr,Lname,vType,Debit,Credit,Remark) values(0,'" & dp2.Text & "','','','',0,0,'')"
                cmd = New OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()
            End If

            Dim ds1 As New DataSet
            Dim oVNo As Integer
            Dim opVNo As String
            Dim vTy As String
            ' Only Purchase or Sale Journal rows whose Lname ends in PADDY or RICE are read. They
            ' are captured in ds1 before any insert, so lines the loop adds are never read back
            ' and expanded again.
            st = "select * from LedgerPrint where (Lname like '%PADDY' OR Lname like '%RICE') and (vType='Purchase Journal' or vType='Sale Journal')"
            adp = New OleDbDataAdapter(st, cn)
            Dim pi As Integer = adp.Fill(ds1, "INV")

            Try
                For i As Integer = 0 To pi - 1
                    ' In the L layout column 0 is vNo, 1 vDate, 3 Lname and 4 vType, so opVNo
                    ' carries the voucher's date text and vTy its Lname.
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
                    ' The item query depends on the pair. A purchase journal of PADDY reads
                    ' PaddyItem, a sale journal of RICE or HUSK reads SaleItem, and a purchase
                    ' journal of RICE reads PurchaseItem, each through the master row with the
                    ' same vNo. Any other pair leaves st empty and pp at 0, so the voucher gets no
                    ' item lines.
                    If opT = "Purchase Journal" And vTy.Contains("PADDY") Then
                        st = "select Commodity,Amount from PaddyItem where Receipt_NO=(select Receipt_NO from PaddyMaster where vNo=" & oVNo & ")"
                    ElseIf opT = "Sale Journal" And (vTy.Contains("RICE") Or vTy.Contains("HUSK")) Then
                        st = "select Commodity,NetAmt,BrandName from SaleItem where Challan=(select Challan from SaleMaster where vNo=" & oVNo & ")"
                    ElseIf opT = "Purchase Journal" And vTy.Contains("RICE") Then
                        st = "select Commodity,NetAmt,BrandName from PurchaseItem where Challan=(select Challan from PurchaseMaster where vNo=" & oVNo & ")"
                    End If

                    ' A failing item query is swallowed and leaves pp at 0, so that voucher is
                    ' printed unchanged.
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
                        ' PaddyItem rows have only two columns, so reading column 2 throws and
                        ' opDet stays empty. Sale and purchase items append ", BrandName".
                        Try
                            opDet = ", " & dsItem.Tables("INV").Rows(ii).Item(2).ToString
                        Catch ex As Exception

                        End Try
                        ' The first item replaces the Lname of the voucher's own row. Each later
                        ' item becomes a new row with the same vNo, date and vType and zero
                        ' amounts, so items list under the voucher without changing totals. For
                        ' example, Commodity "Rice", NetAmt "1234.5" and BrandName "Gold" give
                        ' "Rice, Gold - Rs.1234.50".
                        If ii = 0 Then
                            st = "update LedgerPrint set Lname=? where vNo=" & oVNo
                            cmd = New OleDbCommand(st, cn)
                            cmd.Parameters.AddWithValue("?", opLName & opDet & " - Rs." & Format(Val(opDebit), "0.00"))
                            cmd.ExecuteNonQuery()
                        Else
                            st = "insert into LedgerPrint(vNo,vDate,Lname,vType,Debit,Credit) "
                            ' OleDb fills ? markers by position, so the parameters must be added
                            ' in the order vDate, Lname, vType.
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
                    ' Charge lines come only from the rice purchase master and the rice or husk
                    ' sale master. Paddy purchases get none.
                    If opT = "Purchase Journal" And vTy.Contains("RICE") Then
                        st = "select mm.Vehicle,OtherCharge,OtherChargeAmt,OtherCharge2,OtherChargeAmt2,OtherCharge3,OtherChargeAmt3 from "
                        st = st & "PurchaseMaster mm  where vNo=" & oVNo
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

                    ' The master row holds up to three charge name and amount pairs in columns
                    ' 1–2, 3–4 and 5–6; column 0, Vehicle, is not used. Each pair whose amount is
                    ' not zero adds one zero-amount row, such as "Freight - Rs.250.00", under the
                    ' voucher.
                    If pp2 <> 0 Then
                        opLName1 = ds2.Tables("INV").Rows(0).Item(1).ToString
                        opDr1 = ds2.Tables("INV").Rows(0).Item(2).ToString
                        If Val(opDr1) <> 0 Then
                            ' vTy is reused for the charge name; the next voucher row reloads it.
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

            ' The same period, heading and balance values are written into every LedgerPrint row,
            ' item and charge rows included.
            st = "update LedgerPrint set Period='" & dp1.Text & " To " & dp2.Text & "'"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

            ' Names containing C/A, OD or Cash are headed "<name> Book" with an empty Type; the ?
            ' & ' Book' concatenation happens in SQL. Any other name gets Type 'Ledger Account'.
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
            Dim co2 As Double = 0
            ' The ledger's OpenDr (column 8) and OpenCr (column 9) are added to the opening
            ' balance of any range. When no row is found, both stay 0.
            st = "select * from Ledger where LName=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", leg.Text)
            Dim d As New DataSet
            r = adp.Fill(d, "cha")
            If r <> 0 Then
                Dim opDat As String
                opDat = d.Tables("cha").Rows(0).Item(7).ToString()
                co2 = d.Tables("cha").Rows(0).Item(8).ToString()
                co4 = d.Tables("cha").Rows(0).Item(9).ToString()
            End If


            ds = New DataSet
            ' Every voucher dated before dp1 counts toward the opening balance: Debit (column 5)
            ' is summed into co5 and Credit (column 6) into co6.
            st = "SELECT * from L" & n & " where cdate(vDate)< cdate('" & dp1.Text & "')"
            adp = New OleDbDataAdapter(st, cn)
            r = adp.Fill(ds, "INV")
            Dim co5 As Double = 0
            Dim co6 As Double = 0
            For i As Integer = 0 To r - 1
                co5 = co5 + Val(ds.Tables("INV").Rows(i).Item(5).ToString)
                co6 = co6 + Val(ds.Tables("INV").Rows(i).Item(6).ToString)
            Next
            co5 = co5 + co2
            co6 = co6 + co4

            ' For example, debits of 500 before dp1 plus OpenDr 100 give 600, and credits of 200
            ' plus OpenCr 0 give 200, so co1 is 400. For a group containing Expenses, the sign
            ' flips to -400.
            co1 = co5 - co6
            If grp.Text.Contains("Expenses") Then
                co1 = -(co1)
            End If

            ' A positive co1 is stored as OpenDebit with OpenDrCr 'Cr'. Zero or negative is stored
            ' as OpenCredit of its absolute value with 'Dr'. So 400 gives 'Cr' with OpenDebit 400,
            ' and -400 gives 'Dr' with OpenCredit 400.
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
                ' When the ledger's OpenDate is on or after dp1, the stored OpenDr and OpenCr
                ' replace the computed opening, and OpenDate becomes the date shown. A failure
                ' here is reported but does not stop the print.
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
                    ' If only one side is set, it is used as it stands; both zero give a blank
                    ' OpenDrCr; both set use their difference. For example, OpenDr 300 and OpenCr
                    ' 100 give 'Cr' with OpenDebit 200. The Expenses sign flip is not applied on
                    ' this path.
                    If co2 = 0 And co4 <> 0 Then
                        st = "update LedgerPrint set OpenDate='" & opDat & "',OpenDrCr='Dr',OpenDebit=0,OpenCredit=" & co4
                    ElseIf co4 = 0 And co2 <> 0 Then
                        st = "update LedgerPrint set OpenDate='" & opDat & "',OpenDrCr='Cr',OpenDebit=" & co2 & ",OpenCredit=0"
                    ElseIf co4 = 0 And co2 = 0 Then
                        st = "update LedgerPrint set OpenDate='" & opDat & "',OpenDrCr='',OpenDebit=0,OpenCredit=0"
                    ElseIf co2 - co4 > 0 Then
                        st = "update LedgerPrint set OpenDate='" & opDat & "',OpenDrCr='Cr',OpenDebit=" & (co2 - co4) & ",OpenCredit=0"
                    Else
                        st = "update LedgerPrint set OpenDate='" & opDat & "',OpenDrCr='Dr',OpenDebit=0,OpenCredit=" & Math.Abs(co2 - co4)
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
                ' Closing balance: Debit and Credit are summed over every LedgerPrint row (item
                ' and charge rows add 0). Columns 13 and 14 are then added once, from the first
                ' row only, where the placeholder row guarantees a Rows(0).
                For i As Integer = 0 To r - 1
                    co2 = co2 + Val(ds.Tables("INV").Rows(i).Item(5).ToString)
                    co1 = co1 + Val(ds.Tables("INV").Rows(i).Item(6).ToString)
                Next
                co2 = co2 + Val(ds.Tables("INV").Rows(0).Item(13).ToString)
                co1 = co1 + Val(ds.Tables("INV").Rows(0).Item(14).ToString)
            Catch ex As Exception
            End Try
            ' For example, debits of 1000 against credits of 600 give co3 = 400, stored as 'Dr'
            ' with CloseCredit 400. A co3 of -400 gives 'Cr' with CloseDebit 400, and 0 gives 'Cr'
            ' with both amounts 0.
            co3 = co2 - co1
            If co3 > 0 Then
                st = "update LedgerPrint set CloseDrCr='Dr',CloseDebit=0,CloseCredit=" & Math.Abs(co3)
            Else
                st = "update LedgerPrint set CloseDrCr='Cr',CloseDebit=" & Math.Abs(co3) & ",CloseCredit=0"
            End If
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

            [Type] = "Ledger"
            ' Inserted item and charge rows share their voucher's vDate and vNo, so sorting by
            ' date and then vno keeps them next to it in stPrint's result.
            st = "select * from LedgerPrint order by cdate(vDate),vno"
            stPrint = st
            Dim rp As New RepotPRINT
            rp.Show()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            ' Finally runs even after the early Exit Sub returns, so cn is closed on every path
            ' out of the handler.
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Imports dealers from an ODBC data source. Each Dealer row, read in Dname order, becomes a
    ''' Ledger row numbered one past the current maximum IDno, plus its own L table.
    ''' </summary>
    Private Sub DealerCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DealerCreate.Click
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()
            Dim str1 As String = "Dsn=dalmia"
            Dim cn1 As New Odbc.OdbcConnection(str1)
            Dim cmd1 As New Odbc.OdbcDataAdapter
            str1 = "select * from Dealer order by Dname"
            cmd1 = New Odbc.OdbcDataAdapter(str1, cn1)

            Dim dsDealer As New DataSet
            Dim dealerCount As Integer = cmd1.Fill(dsDealer, "cha")
            Dim ii As Double = 0
            Dim opDNo As Integer
            Dim opLName, opName, groupMain, groupSub, dealerMain, dealerSub As String
            For i As Integer = 0 To dealerCount - 1
                ' Each dealer has its own Try, so a failing dealer is skipped without a message
                ' and the loop goes on.
                Try
                    ' The ledger name is column 2 followed, in brackets, by column 0 from its
                    ' seventh character on. For example, "Ram" with "DL0001X12" gives "Ram(X12)".
                    ' A column 0 shorter than six characters makes Substring throw, which skips
                    ' that dealer.
                    opLName = dsDealer.Tables("cha").Rows(i).Item(2).ToString & "(" & dsDealer.Tables("cha").Rows(i).Item(0).ToString.Substring(6) & ")"
                    opName = dsDealer.Tables("cha").Rows(i).Item(2).ToString
                    groupMain = dsDealer.Tables("cha").Rows(i).Item(1).ToString
                    groupSub = dsDealer.Tables("cha").Rows(i).Item(0).ToString
                    opDNo = 0

                    ' The maximum is read again for every dealer, so each insert takes the number
                    ' after the previous one. An empty Ledger table gives 1.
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

                    ' The values follow Ledger's column order: LName, then gName and gNature both
                    ' "M.R.Dealer", HeadType from column 0, PName from column 2, Address from
                    ' column 1, OpenDate from opDat, zero openings and an empty Remark.
                    st = "insert into Ledger values(" & opDNo & ",?,?,?,?,?,?,'" & opDat.Text & "',0,0,'')"
                    cmd = New OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", opLName)
                    cmd.Parameters.AddWithValue("?", dealerMain)
                    cmd.Parameters.AddWithValue("?", dealerSub)
                    cmd.Parameters.AddWithValue("?", groupSub)
                    cmd.Parameters.AddWithValue("?", opName)
                    cmd.Parameters.AddWithValue("?", groupMain)
                    cmd.ExecuteNonQuery()
                    ' This is the same layout as LTable, so these tables work with print,
                    ' dispVoucher and tableJob.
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

    ''' <summary>
    ''' Lists every ledger name in legL and shows the full Ledger table in dg1, writing the row
    ''' count to both co2 and co.
    ''' </summary>
    Private Sub sho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sho.Click
        coL.Visible = True
        st = "select * from Ledger order by LName"
        adp = New OleDbDataAdapter(st, cn)
        Dim ds As New DataSet
        dg1.DataSource = ds
        r = adp.Fill(ds, "cha")
        co2.Text = r
        legL.Items.Clear()
        For i As Integer = 0 To r - 1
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
            ' A non-zero row count converts to True here.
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
    ''' Shows the rows of query ss in dg1 and writes their count to co. It totals column 5 (Debit)
    ''' and column 6 (Credit) of the L layout into totD and totc with two decimals, and Val turns
    ''' empty cells into 0. For example, debits of 100 and 250.5 show as 350.50.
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
                td = td + Val(ds.Tables("cha").Rows(i).Item(5).ToString)
                tc = tc + Val(ds.Tables("cha").Rows(i).Item(6).ToString)
            Next
            totD.Text = Format(td, "0.00")
            totc.Text = Format(tc, "0.00")
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Sub

    ' The layout of every L<IDno> table; {0} is the ledger's IDno.
    Const LTable As String = "Create table L{0}(vNo number primary key,vDate Text,DrCr Text,Lname Text,vType Text,Debit Number,Credit Number,Remark Text)"

    ''' <summary>
    ''' Fills only the lists: the forms that open this one preset leg, grp, ladd, opDr and a nature
    ''' radio before Show.
    ''' </summary>
    Private Sub LedgerEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The click handlers are called directly, so the ledger and group lists are filled when
        ' the form opens.
        leg_Click(sender, e)
        grp_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Clears the entry fields and unchecks every nature radio, then refills the lists. opDat keeps
    ''' its value.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        leg.Text = ""
        grp.Text = ""
        idno.Text = ""
        lty.Text = ""
        lna.Text = ""
        ladd.Text = ""
        rema.Text = ""
        opDr.Text = "0"
        opCr.Text = "0"
        setNature("")
        LedgerEntry_Load(sender, e)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ' Nothing to do on these events: the forms that open this one check the radios in code.
    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter, dg1.CellContentClick, rCas.CheckedChanged, rAs.CheckedChanged, rEx.CheckedChanged, rIn.CheckedChanged, rLi.CheckedChanged
    End Sub

    ''' <summary>
    ''' Puts column col of the rows the query finds into a list or combo box and returns their count.
    ''' </summary>
    Function fillList(ByVal box As Object, ByVal ss As String, ByVal col As Integer, ByVal ParamArray v() As Object) As Integer
        ' box is late bound, so any control with an Items collection works. v supplies the ?
        ' values in order, and an error shows a message and returns 0.
        Try
            adp = New OleDbDataAdapter(ss, cn)
            For Each x In v
                adp.SelectCommand.Parameters.AddWithValue("?", x)
            Next
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            ' The box is cleared only after the query succeeds, so a failing query leaves the old
            ' items in place.
            box.Items.Clear()
            For i As Integer = 0 To r - 1
                box.Items.Add(ds.Tables("cha").Rows(i).Item(col).ToString)
            Next
            Return r
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' The nature radios stand in Panel2, and their texts are the natures of Ledger column 3.
    ''' </summary>
    Sub setNature(ByVal n As String)
        ' Every control in Panel2 is cast to RadioButton, so the panel must hold only radios. An
        ' empty n unchecks them all.
        For Each rb As RadioButton In Panel2.Controls
            rb.Checked = (rb.Text = n)
        Next
    End Sub

    Function nature() As String
        nature = ""
        ' If several radios are checked, the last one wins. With none checked, the result is "".
        For Each rb As RadioButton In Panel2.Controls
            If rb.Checked Then nature = rb.Text
        Next
    End Function

    Private Sub rAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rAs.Click, rEx.Click, rIn.Click, rLi.Click
        ' The clicked radio's text is used as the gNature filter, so only groups of that nature
        ' are listed.
        fillList(grp, "select distinct gName from Ledger where gNature=? order by gName", 0, sender.Text)
    End Sub

    Private Sub grp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp.Click
        fillList(grp, "select distinct gName from Ledger order by gName", 0)
    End Sub

    ''' <summary>
    ''' A group picked from the list brings the nature of its first ledger, which Save needs.
    ''' </summary>
    Private Sub grp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp.SelectedIndexChanged
        Try
            st = "select * from Ledger where gName=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", grp.Text)
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            If r <> 0 Then setNature(ds.Tables("cha").Rows(0).Item(3).ToString)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub leg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles leg.Click
        ' order by 2 sorts on the second column, LName, which is also the column (index 1) put in
        ' the list.
        fillList(leg, "select * from Ledger order by 2", 1)
    End Sub

    Private Sub leg_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles leg.SelectedIndexChanged
        showLedger("select * from Ledger where LName=?", leg.Text)
    End Sub

    Private Sub idno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles idno.Click
        fillList(idno, "select IDno from Ledger order by IDno", 0)
    End Sub

    Private Sub idno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles idno.SelectedIndexChanged
        ' Val turns the picked text into a number, so the parameter compares against IDno as a
        ' number.
        showLedger("select * from Ledger where IDno=?", Val(idno.Text))
    End Sub

    Private Sub legL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles legL.SelectedIndexChanged
        showLedger("select * from Ledger where LName=?", legL.Text)
    End Sub

    Private Sub grpL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grpL.Click
        ' Lists the ledgers of the group picked in grpL and writes their count to co2.
        co2.Text = fillList(legL, "select * from Ledger where gName=? order by LName", 1, grpL.Text)
    End Sub

    ''' <summary>
    ''' Fills the form from the Ledger row the query finds and lists that ledger's vouchers.
    ''' </summary>
    Sub showLedger(ByVal ss As String, ByVal v As Object)
        ' Copies the first matching Ledger row into the controls in column order, then lists its L
        ' table in dg1. If no row matches, a message is shown and the form is left unchanged.
        Try
            adp = New OleDbDataAdapter(ss, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", v)
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            If r = 0 Then
                MsgBox("Ledger Not Present.")
                Exit Sub
            End If
            With ds.Tables("cha").Rows(0)
                idno.Text = .Item(0).ToString
                leg.Text = .Item(1).ToString
                grp.Text = .Item(2).ToString
                setNature(.Item(3).ToString)
                lty.Text = .Item(4).ToString
                lna.Text = .Item(5).ToString
                ladd.Text = .Item(6).ToString
                opDat.Text = .Item(7).ToString
                opDr.Text = .Item(8).ToString
                opCr.Text = .Item(9).ToString
                rema.Text = .Item(10).ToString
                dispVoucher("select * from L" & .Item(0).ToString & " order by cdate(VDate),VNo")
            End With
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub showall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showall.Click
        ' The number of groups goes to co1 and the number of ledgers to co2.
        co1.Text = fillList(grpL, "select distinct gName from Ledger order by gName", 0)
        co2.Text = fillList(legL, "select * from Ledger order by LName", 1)
        Try
            st = "select * from Ledger order by gName, LName"
            adp = New OleDbDataAdapter(st, cn)
            Dim ds As New DataSet
            dg1.DataSource = ds
            r = adp.Fill(ds, "cha")
            co.Text = r
            dg1.DataSource = ds
            dg1.DataMember = "cha"
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub dg1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellClick
        Try
            ' RowIndex -1 is the header row, and the last grid row is the empty new-row line, so
            ' clicks on either are refused.
            If e.RowIndex < 0 Or e.RowIndex = dg1.RowCount - 1 Then
                MsgBox("Selection is wrong. Double click on cell")
                Exit Sub
            End If
            ' Show All puts Ledger rows in the grid; a picked ledger puts its L rows there.
            If dg1.Columns(0).Name = "IDno" Then
                showLedger("select * from Ledger where IDno=?", dg1.Rows(e.RowIndex).Cells(0).Value)
            Else
                ' In the L layout column 1 is vDate and column 0 is vNo.
                vdat.Text = dg1.Rows(e.RowIndex).Cells(1).Value.ToString
                vno.Text = dg1.Rows(e.RowIndex).Cells(0).Value.ToString
            End If
        Catch ex As Exception
            MsgBox("Check Selection." & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the ten Ledger values that follow IDno, in the table's column order.
    ''' </summary>
    Sub addLedgerValues()
        ' cmd must already exist, and the order must match the ? markers. That is why creat adds
        ' IDno before this call and updat adds it after, for its WHERE.
        cmd.Parameters.AddWithValue("@LName", leg.Text)
        cmd.Parameters.AddWithValue("@gName", grp.Text)
        cmd.Parameters.AddWithValue("@gNature", nature())
        cmd.Parameters.AddWithValue("@HeadType", lty.Text)
        cmd.Parameters.AddWithValue("@PName", lna.Text)
        cmd.Parameters.AddWithValue("@Address", ladd.Text)
        cmd.Parameters.AddWithValue("@OpenDate", opDat.Text)
        cmd.Parameters.AddWithValue("@OpenDr", Val(opDr.Text))
        cmd.Parameters.AddWithValue("@OpenCr", Val(opCr.Text))
        cmd.Parameters.AddWithValue("@Remark", rema.Text)
    End Sub

    Private Sub creat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles creat.Click
        Try
            ' Name, group and nature are all required, and a name already in Ledger is refused.
            If leg.Text = "" Or grp.Text = "" Then
                MsgBox("Empty Data.")
                Exit Sub
            End If
            If nature() = "" Then
                MsgBox("Ledger Nature Not Choosen.")
                Exit Sub
            End If
            If LedgerId(leg.Text) <> 0 Then
                MsgBox("Ledger Already Present.")
                Exit Sub
            End If
            ' The next IDno is max+1; an empty Ledger table gives 1.
            st = "select max(IDno) from Ledger"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            idno.Text = Val(ds1.Tables("cha").Rows(0).Item(0).ToString) + 1
            If cn.State = ConnectionState.Closed Then cn.Open()
            st = "insert into Ledger values(?,?,?,?,?,?,?,?,?,?,?)"
            cmd = New OleDbCommand(st, cn)
            ' Integer.Parse sends IDno as a number, matching the number that LTable's {0} and the
            ' L table name get below.
            cmd.Parameters.AddWithValue("@IDno", Integer.Parse(idno.Text))
            addLedgerValues()
            cmd.ExecuteNonQuery()
            ' The Ledger row is inserted before its table is created. If creation fails, the row
            ' remains and crea can create the table for that IDno.
            st = String.Format(LTable, Integer.Parse(idno.Text))
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            MsgBox("Ledger Successfully Created")
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Keeps IDno, so the ledger's L table stays with it.
    ''' </summary>
    Private Sub updat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updat.Click
        Try
            If idno.Text = "" Or leg.Text = "" Then
                MsgBox("Ledger Not Selected.")
                Exit Sub
            End If
            If cn.State = ConnectionState.Closed Then cn.Open()
            st = "update Ledger set LName=?,gName=?,gNature=?,HeadType=?,PName=?,Address=?,OpenDate=?,OpenDr=?,OpenCr=?,Remark=? where IDno=?"
            cmd = New OleDbCommand(st, cn)
            addLedgerValues()
            cmd.Parameters.AddWithValue("@IDno", Integer.Parse(idno.Text))
            cmd.ExecuteNonQuery()
            MsgBox("Ledger Successfully Updated")
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub remov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles remov.Click
        Try
            If idno.Text = "" Then
                MsgBox("Ledger Not Selected.")
                Exit Sub
            End If
            If MessageBox.Show("Confirm Delete? All Transactions will be deleted.", "Delete", MessageBoxButtons.YesNo, _
                              MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            If cn.State = ConnectionState.Closed Then cn.Open()
            ' The Ledger row is deleted before its L table is dropped. If the drop throws, "Delete
            ' Error." is shown after the row is already gone.
            st = "delete from Ledger where IDno=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@IDno", Integer.Parse(idno.Text))
            cmd.ExecuteNonQuery()
            st = "drop table L" & Integer.Parse(idno.Text)
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            MsgBox(" Successfully Deleted.")
        Catch ex As Exception
            MsgBox("Delete Error." & ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs one statement on the table L&lt;idno&gt;: {0} in ss stands for idno.
    ''' </summary>
    Sub tableJob(ByVal ss As String, ByVal msg As String)
        ' Integer.Parse throws on a non-numeric idno, and the Catch reports it. Finally closes cn
        ' on every path, including the early Exit Sub.
        Try
            If idno.Text = "" Then
                MsgBox("Ledger Not Selected.")
                Exit Sub
            End If
            If cn.State = ConnectionState.Closed Then cn.Open()
            st = String.Format(ss, Integer.Parse(idno.Text))
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            MsgBox(msg)
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles remove.Click
        ' Drops only the voucher table; the Ledger row stays, and crea can rebuild an empty table
        ' for it.
        tableJob("drop table L{0}", "Table Removed.")
    End Sub

    Private Sub makEmpty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles makEmpty.Click
        If MessageBox.Show("Confirm Empty? All Transactions will be deleted.", "Empty", MessageBoxButtons.YesNo, _
                          MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' Deletes every voucher row but keeps the table and its Ledger row.
        tableJob("delete from L{0}", "Table Emptied.")
    End Sub

    Private Sub crea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles crea.Click
        ' tableJob fills LTable's {0} with idno, creating the voucher table for a ledger that
        ' already exists.
        tableJob(LTable, "Table Created.")
    End Sub

End Class
