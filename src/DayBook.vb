' Builds a day book report. The print handler empties the LedgerPrint table and copies dated
' entries from each ledger's own L-numbered table into it through AddLedgerPrint. It then rewrites
' parts of the table before opening the report form: rice and husk sale rows and rice purchase
' rows are replaced by one line per matching item plus any nonzero other charges, and salary rows
' get a name prefix from BonusSalaryItem. Every step shares the module-level connection cn and the
' st, cmd and adp variables, so each statement must finish before the next one reuses them. The
' connection is opened at the start if it is closed, and is closed in Finally.
Imports System.Data.OleDb

Public Class DayBook

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Inserts one LedgerPrint row using positional ? placeholders, so the AddWithValue calls must
    ''' stay in the column-list order; OleDb ignores the @ names. vNo, debit and credit pass through
    ''' Val, so an empty string stores 0 and "12abc" stores 12. The caller must have opened cn, and
    ''' any error goes back to the caller.
    ''' </summary>
    Private Sub AddLedgerPrint(ByVal vNo As String, ByVal vDate As String, ByVal ledgerName As String, ByVal vType As String, ByVal debit As String, ByVal credit As String)
        st = "insert into LedgerPrint(vNo,vDate,Lname,vType,Debit,Credit) values(?,?,?,?,?,?)"
        cmd = New OleDbCommand(st, cn)
        cmd.Parameters.AddWithValue("@vNo", Val(vNo))
        cmd.Parameters.AddWithValue("@vDate", vDate)
        cmd.Parameters.AddWithValue("@Lname", ledgerName)
        cmd.Parameters.AddWithValue("@vType", vType)
        cmd.Parameters.AddWithValue("@Debit", Val(debit))
        cmd.Parameters.AddWithValue("@Credit", Val(credit))
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' An error in the copy step, the period update or the report display reaches the outer Catch.
    ''' The sale, purchase and salary steps each have their own Catch, so a failure there does not
    ''' stop the later steps.
    ''' </summary>
    Private Sub print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print.Click
        Try


            Dim i, j, m, p, q, s, t, w, x, y As Integer
            Dim ds, ds11, ds12 As DataSet
            Dim ds2, ds3, ds4 As String
            Dim Lname, vType, LedgerName, pName, vDate, bname As String
            Dim Debit, Credit, vNo, Weight, Rate, Amount, inv As String
            Dim ival, tval, fval As String

            Dim rptdoc As RepotPRINT
            If cn.State = ConnectionState.Closed Then cn.Open()
            ' Clearing the table first means the report shows only rows built by this run.
            st = "delete from LedgerPrint"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()


            ' Every ledger except CMRPADDY is scanned, in name order. The row count r drives the
            ' outer loop.
            st = "select * from Ledger where Lname not in('CMRPADDY') order by LName"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")


            If 1 = 1 Then
                For m = 0 To r - 1

                    ' Column 0 of Ledger names the per-ledger table L<number>. CInt sits outside
                    ' the inner Try, so a non-numeric value aborts the whole print through the
                    ' outer Catch.
                    vNo = CInt(ds1.Tables("cha").Rows(m)(0).ToString)
                    Lname = ds1.Tables("cha").Rows(m)(1).ToString
                    vType = ds1.Tables("cha").Rows(m)(2).ToString
                    Debit = ds1.Tables("cha").Rows(m)(3).ToString
                    ds = New DataSet

                    Try


                        ' Both sides go through cdate so that text dates compare and sort as
                        ' dates. dp1 and dp2 fill the two placeholders in that order.
                        st = "SELECT * from L" & vNo & " where cdate(vDate) between cdate(?) and cdate(?)  order by cdate(vDate)"
                        adp = New OleDbDataAdapter(st, cn)
                        adp.SelectCommand.Parameters.AddWithValue("@FromDate", dp1.Text)
                        adp.SelectCommand.Parameters.AddWithValue("@ToDate", dp2.Text)
                        t = adp.Fill(ds, "cha")
                        ' Continue For moves on to the next ledger. Any error in this block does
                        ' the same, because the Catch below is empty and drops the rest of that
                        ' ledger's rows.
                        If t = 0 Then Continue For
                        For i = 0 To t - 1

                            vNo = ds.Tables("cha").Rows(i)(0).ToString
                            vDate = ds.Tables("cha").Rows(i)(1).ToString
                            LedgerName = Lname
                            vType = ds.Tables("cha").Rows(i)(4).ToString
                            Debit = ds.Tables("cha").Rows(i)(5).ToString
                            Credit = ds.Tables("cha").Rows(i)(6).ToString
                            ' Contra, receipt, sale and payment types, in any letter case, are
                            ' never copied. Otherwise a row with zero credit is stored as debit
                            ' only, and a row with zero debit as credit only. A row with both
                            ' amounts nonzero matches neither branch and is not copied. For
                            ' example, debit 500 and credit 0 gives a 500 debit line.
                            If Not (vType.ToLower = "contra" Or vType.ToLower = "receipt" Or vType.ToLower = "sale" Or vType.ToLower = "payment") And Val(Credit) = 0 Then
                                AddLedgerPrint(vNo, vDate, LedgerName, vType, Debit, "0")
                            ElseIf Not (vType.ToLower = "contra" Or vType.ToLower = "receipt" Or vType.ToLower = "sale" Or vType.ToLower = "payment") And Val(Debit) = 0 Then
                                AddLedgerPrint(vNo, vDate, LedgerName, vType, "0", Credit)
                            End If


                        Next
                    Catch ex As Exception
                    End Try

                Next
            End If

            Try


                Dim ds10 As DataSet

                ds10 = New DataSet

                ' Reads the copied rows whose name contains RICE or HUSK and whose type contains
                ' Sale. ds10 is an in-memory snapshot, so the deletes and inserts below do not
                ' disturb this loop.
                st = "select vNo,vDate,Lname,vType,Debit,Credit from LedgerPrint where (Lname like '%RICE%' or Lname like '%HUSK%') and vType like '%Sale%'"
                adp = New OleDbDataAdapter(st, cn)
                w = adp.Fill(ds10, "INV")
                For j = 0 To w - 1
                    ' Val turns the stored number back into digits, so 12 becomes "12", which is
                    ' spliced straight into the SQL below.
                    vNo = Val(ds10.Tables("INV").Rows(j)(0).ToString)
                    vDate = ds10.Tables("INV").Rows(j)(1).ToString
                    pName = ds10.Tables("INV").Rows(j)(2).ToString
                    vType = ds10.Tables("INV").Rows(j)(3).ToString
                    Debit = ds10.Tables("INV").Rows(j)(4).ToString
                    Credit = ds10.Tables("INV").Rows(j)(5).ToString
                    ds11 = New DataSet

                    ' The indices below assume SaleItem has exactly 16 columns (0 to 15). That
                    ' puts Vehicle at 16 and the three charge name and amount pairs at 17 to
                    ' 22. Adding or removing an item column shifts every index.
                    st = "select ii.*,mm.Vehicle,OtherCharge,OtherChargeAmt,OtherCharge2,OtherChargeAmt2,OtherCharge3,OtherChargeAmt3 from SaleMaster mm,SaleItem ii  where mm.Challan=ii.Challan and vNo=" & vNo & " and Commodity=?"
                    adp = New OleDbDataAdapter(st, cn)
                    adp.SelectCommand.Parameters.AddWithValue("@Commodity", pName)
                    x = adp.Fill(ds11, "INV")
                    ' A row with no matching sale item stays in the table unchanged.
                    If x <> 0 Then
                        ' Removes the summary row for this commodity and voucher, so that only the
                        ' itemised lines below represent it. The item lines carry longer names, so
                        ' this delete does not touch them.
                        st = "delete from LedgerPrint where Lname=? and vNo=" & vNo
                        cmd = New OleDbCommand(st, cn)
                        cmd.Parameters.AddWithValue("@Lname", pName)
                        cmd.ExecuteNonQuery()

                        For y = 0 To x - 1

                            inv = ", S.Inv=" & ds11.Tables("INV").Rows(y)(0).ToString
                            Weight = ds11.Tables("INV").Rows(y)(4).ToString
                            Rate = ds11.Tables("INV").Rows(y)(5).ToString
                            Amount = ds11.Tables("INV").Rows(y)(11).ToString
                            bname = ds11.Tables("INV").Rows(y)(12).ToString
                            Lname = ds11.Tables("INV").Rows(y)(16).ToString
                            ' For example, RICE with columns 12 and 16 as X and Y, invoice 5,
                            ' weight 10 and rate 2500 gives "RICE,X, Y, S.Inv=5, 10qtl. X
                            ' 2500".
                            LedgerName = pName & "," & bname & ", " & Lname & inv & ", " & Weight & "qtl. X " & Rate
                            Credit = Amount
                            ' Each item becomes its own credit line, using the item amount from
                            ' column 11.
                            AddLedgerPrint(vNo, vDate, LedgerName, vType, "0", Credit)


                        Next

                        ' Charge names and amounts come from the first joined row only, so each
                        ' charge is added once per voucher and commodity rather than once per
                        ' item. A zero or empty amount adds no line.
                        ival = ds11.Tables("INV").Rows(0)(17).ToString
                        ds2 = ds11.Tables("INV").Rows(0)(18).ToString
                        If Val(ds2) <> 0 Then
                            LedgerName = ival
                            Credit = ds2
                            ' A failed charge insert is ignored, so the remaining charges are
                            ' still tried.
                            Try


                                AddLedgerPrint(vNo, vDate, LedgerName, vType, "0", Credit)
                            Catch ex As Exception
                            End Try


                        End If

                        tval = ds11.Tables("INV").Rows(0)(19).ToString
                        ds3 = ds11.Tables("INV").Rows(0)(20).ToString
                        If Val(ds3) <> 0 Then
                            LedgerName = tval
                            Credit = ds3
                            Try


                                AddLedgerPrint(vNo, vDate, LedgerName, vType, "0", Credit)
                            Catch ex As Exception
                            End Try


                        End If

                        fval = ds11.Tables("INV").Rows(0)(21).ToString
                        ds4 = ds11.Tables("INV").Rows(0)(22).ToString
                        If Val(ds4) <> 0 Then
                            LedgerName = fval
                            Credit = ds4
                            Try


                                AddLedgerPrint(vNo, vDate, LedgerName, vType, "0", Credit)
                            Catch ex As Exception
                            End Try
                        End If
                    Else
                        Continue For
                    End If

                Next
            Catch ex As Exception
                ' The error is shown, but the purchase and salary steps still run.
                MsgBox(ex.ToString)
            End Try

            'For Purchase
            Try

                Dim ds10 As DataSet

                ds10 = New DataSet

                ' Mirrors the sale step for purchases. Only RICE names match here, and every line
                ' goes to the debit side.
                st = "select vNo,vDate,Lname,vType,Debit,Credit from LedgerPrint where (Lname like '%RICE%' ) and vType like '%Purchase%'"
                adp = New OleDbDataAdapter(st, cn)
                w = adp.Fill(ds10, "INV")
                For j = 0 To w - 1
                    vNo = Val(ds10.Tables("INV").Rows(j)(0).ToString)
                    vDate = ds10.Tables("INV").Rows(j)(1).ToString
                    pName = ds10.Tables("INV").Rows(j)(2).ToString
                    vType = ds10.Tables("INV").Rows(j)(3).ToString
                    Debit = ds10.Tables("INV").Rows(j)(4).ToString
                    Credit = ds10.Tables("INV").Rows(j)(5).ToString
                    ds11 = New DataSet

                    st = "select ii.*,mm.Vehicle,OtherCharge,OtherChargeAmt,OtherCharge2,OtherChargeAmt2,OtherCharge3,OtherChargeAmt3 from PurchaseMaster mm,PurchaseItem ii  where mm.Challan=ii.Challan and vNo=" & vNo & " and Commodity=?"
                    adp = New OleDbDataAdapter(st, cn)
                    adp.SelectCommand.Parameters.AddWithValue("@Commodity", pName)
                    x = adp.Fill(ds11, "INV")
                    If x <> 0 Then
                        st = "delete from LedgerPrint where Lname=? and vNo=" & vNo
                        cmd = New OleDbCommand(st, cn)
                        cmd.Parameters.AddWithValue("@Lname", pName)
                        cmd.ExecuteNonQuery()

                        For y = 0 To x - 1

                            ' P.Inv marks purchase invoices, where the sale lines use S.Inv.
                            inv = ", P.Inv=" & ds11.Tables("INV").Rows(y)(0).ToString
                            Weight = ds11.Tables("INV").Rows(y)(4).ToString
                            Rate = ds11.Tables("INV").Rows(y)(5).ToString
                            Amount = ds11.Tables("INV").Rows(y)(11).ToString
                            bname = ds11.Tables("INV").Rows(y)(12).ToString
                            Lname = ds11.Tables("INV").Rows(y)(16).ToString
                            LedgerName = pName & "," & bname & ", " & Lname & inv & ", " & Weight & "qtl. X " & Rate
                            Debit = Amount
                            ' Each purchased item becomes its own debit line, using the item
                            ' amount from column 11.
                            AddLedgerPrint(vNo, vDate, LedgerName, vType, Debit, "0")


                        Next

                        ' As in the sale step, the charges come from the first joined row, and
                        ' only nonzero amounts add a debit line.
                        ival = ds11.Tables("INV").Rows(0)(17).ToString
                        ds2 = ds11.Tables("INV").Rows(0)(18).ToString
                        If Val(ds2) <> 0 Then
                            LedgerName = ival
                            Debit = ds2
                            Try


                                AddLedgerPrint(vNo, vDate, LedgerName, vType, Debit, "0")
                            Catch ex As Exception
                            End Try


                        End If

                        tval = ds11.Tables("INV").Rows(0)(19).ToString
                        ds3 = ds11.Tables("INV").Rows(0)(20).ToString
                        If Val(ds3) <> 0 Then
                            LedgerName = tval
                            Debit = ds3
                            Try


                                AddLedgerPrint(vNo, vDate, LedgerName, vType, Debit, "0")
                            Catch ex As Exception
                            End Try


                        End If

                        fval = ds11.Tables("INV").Rows(0)(21).ToString
                        ds4 = ds11.Tables("INV").Rows(0)(22).ToString
                        If Val(ds4) <> 0 Then
                            LedgerName = fval
                            Debit = ds4
                            Try


                                AddLedgerPrint(vNo, vDate, LedgerName, vType, Debit, "0")
                            Catch ex As Exception
                            End Try
                        End If
                    Else
                        Continue For
                    End If

                Next
            Catch ex As Exception
                ' The error is shown, but the salary prefixing and the report still go ahead.
                MsgBox(ex.ToString)
            End Try


            Try


                ds11 = New DataSet

                ' Salary rows are matched by this exact name. Each match is then looked up by
                ' voucher number in BonusSalaryItem.
                st = "select * from LedgerPrint where Lname='Salary, Wages, Bonus & Advance'"
                adp = New OleDbDataAdapter(st, cn)
                s = adp.Fill(ds11, "INV")

                For p = 0 To s - 1
                    vNo = Val(ds11.Tables("INV").Rows(p)(0).ToString)
                    ds12 = New DataSet
                    st = "select * from BonusSalaryItem where vNo=" & vNo
                    adp = New OleDbDataAdapter(st, cn)
                    q = adp.Fill(ds12, "INV")
                    ' A voucher with no BonusSalaryItem row is skipped and keeps its
                    ' unprefixed name; later salary rows are still prefixed.
                    If q = 0 Then Continue For
                    ' Column 4 of the first BonusSalaryItem row supplies the prefix.
                    pName = ds12.Tables("INV").Rows(0)(4).ToString


                    ' The & operator joins the parameter to the current name, so a prefix X gives
                    ' "X-Salary, Wages, Bonus & Advance". Once a voucher is renamed, the WHERE no
                    ' longer matches it, so repeat rows for the same vNo in ds11 add no second
                    ' prefix.
                    st = "update LedgerPrint set Lname=? & Lname where Lname='Salary, Wages, Bonus & Advance' and vNo=" & vNo
                    cmd = New OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("@Prefix", pName & "-")
                    cmd.ExecuteNonQuery()

                Next
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
            ' Every row gets the same Period text, built from the from date only.
            st = "update LedgerPrint set Period=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Period", "For the Day of " & Me.dp1.Text)
            cmd.ExecuteNonQuery()
            st = "select * from LedgerPrint order by vno,Lname"
            ' stPrint and Type are shared values, and they are set before RepotPRINT is created
            ' and shown.
            stPrint = st
            Type = "daybook"
            rptdoc = New RepotPRINT
            rptdoc.Show()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            ' Runs even after the report form opens or an error is shown, leaving cn closed for
            ' the next print.
            cn.Close()
        End Try

    End Sub


End Class
