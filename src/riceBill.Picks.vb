' Fills the pick lists of a rice billing form from an OleDb connection and keeps its amount and
' tax boxes in step as the user types. Bill and challan keys are stored as busi times 10000 plus a
' serial, and the lists show them without their first four characters, so each lookup rebuilds the
' full key from busi.Text and the short number. Every handler reuses the shared fields st, adp,
' ds1, dsDepo and r, so each query overwrites what the last one left there. The amount chain runs
' rate times quantity into amt, less lamt into camt, then CGST, SGST and IGST percentages of camt
' into tax and net.
Imports System.Data.OleDb
Partial Public Class riceBill
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index 0 of u, t and teen is left unset. Each word starts with a space, and teen(n) holds the
    ''' word for 10 plus n, so teen(1) is Eleven.
    ''' </summary>
    Private Sub riceBill_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        u(1) = " One"
        u(2) = " Two"
        u(3) = " Three"
        u(4) = " Four"
        u(5) = " Five"
        u(6) = " Six"
        u(7) = " Seven"
        u(8) = " Eight"
        u(9) = " Nine"

        t(1) = " Ten"
        t(2) = " Twenty"
        t(3) = " Thirty"
        t(4) = " Fourty"
        t(5) = " Fifty"
        t(6) = " Sixty"
        t(7) = " Seventy"
        t(8) = " Eighty"
        t(9) = " Ninety"

        teen(1) = " Eleven"
        teen(2) = " Twelve"
        teen(3) = " Thirteen"
        teen(4) = " Fourteen"
        teen(5) = " Fifteen"
        teen(6) = " Sixteen"
        teen(7) = " Seventeen"
        teen(8) = " Eighteen"
        teen(9) = " Nineteen"
        ' b receives the next bill number as an Integer.
        Dim i, j, k, l, b As Integer
        Try

            ' The same commodity list, without Milling and Paddy, fills both cnam and cnam1.
            st = "select Commodity from commo where Commodity not in('Milling','Paddy') order by Commodity"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            ' Fill returns the number of rows loaded, and r is the upper bound of each loop below.
            r = adp.Fill(ds1, "cha")
            cnam.Items.Clear()
            cnam1.Items.Clear()
            For i = 0 To r - 1
                cnam.Items.Add(ds1.Tables("cha").Rows(i)(0).ToString)
                cnam1.Items.Add(ds1.Tables("cha").Rows(i)(0).ToString)
            Next

            st = "select * from riceMaster order by Challan"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            cno.Items.Clear()
            For j = 0 To r - 1
                ' A stored key shorter than four characters makes Substring throw, which jumps to
                ' the Catch and skips every list after this one.
                cno.Items.Add(ds1.Tables("cha").Rows(j)(0).ToString.Substring(4))
            Next

            st = "select * from billmaster order by BILL_NO"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            bno.Items.Clear()
            For k = 0 To r - 1
                bno.Items.Add(ds1.Tables("cha").Rows(k)(0).ToString.Substring(4))
            Next

            st = "select distinct Bill_Type from billmaster"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            bTy.Items.Clear()
            For l = 0 To r - 1
                ' The raw column value is added, not its string form.
                bTy.Items.Add(ds1.Tables("cha").Rows(l)(0))
            Next
            'Code for Next Bill No.

            st = "select max(BILL_NO) from billMaster where BILL_NO between ? and ?"
            adp = New OleDbDataAdapter(st, cn)
            ' The string busi.Text is converted by late binding, so busi 1234 searches keys
            ' 12340000 through 12349999.
            adp.SelectCommand.Parameters.AddWithValue("?", busi.Text * 10000)
            adp.SelectCommand.Parameters.AddWithValue("?", busi.Text * 10000 + 9999)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If ds1.Tables("cha").Rows(0)(0).ToString = "" Then
                ' No bill of this busi leaves max() as DBNull, so the first bill becomes busi *
                ' 10000 + 1. Substring(4) drops the first four characters to show the short
                ' number, e.g. busi 1234 gives 12340001, shown as "0001".
                bno.Text = ((CDbl(busi.Text) * 10000) + 1).ToString.Substring(4)
            Else
                ' The string max plus 1 is converted to a number, e.g. 12340041 becomes 12340042,
                ' shown as "0042". The next bill number follows the highest stored one of this
                ' busi, not the count of bills.
                b = ds1.Tables("cha").Rows(0)(0).ToString + 1
                bno.Text = b.ToString.Substring(4)
            End If
        Catch ex As Exception
            ' Any failure during loading shows the full exception text and leaves the remaining
            ' lists unfilled.
            MsgBox(ex.ToString)

        End Try
    End Sub


    ''' <summary>
    ''' Clicking the list reloads it each time, so bills saved since the form loaded appear.
    ''' </summary>
    Private Sub bno_Click(sender As System.Object, e As System.EventArgs) Handles bno.Click
        Dim i As Integer
        Try

            st = "select * from billmaster order by BILL_NO"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            bno.Items.Clear()
            For i = 0 To r - 1
                bno.Items.Add(ds1.Tables("cha").Rows(i)(0).ToString.Substring(4))
            Next

        Catch ex As Exception
            ' Every failure here shows the same fixed message, whatever its cause.
            MsgBox("Invalid No.")
        End Try
    End Sub

    Private Sub bno_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles bno.SelectedIndexChanged
        ' The outer Finally is empty; errors are handled by the inner Catch.
        Try
            Dim ds As DataSet
            Try

                ' A bill type must be chosen before a bill can be shown.
                If bno.Text = "" Or bTy.Text = "" Then
                    MsgBox(" Empty Data.")
                    Exit Sub
                End If
                ' The full key is rebuilt, e.g. busi 1234 and bno "0042" give 12340042. A
                ' non-numeric bno makes CDbl throw into the Catch below.
                st = "select  * from billMaster where BILL_NO=" & CDbl(busi.Text) * 10000 + CDbl(bno.Text)
                adp = New OleDbDataAdapter(st, cn)
                ds = New DataSet
                r = adp.Fill(ds, "cha")

                If r = 0 Then
                    MsgBox(" Invalid Bill No.")
                    Exit Sub
                End If
                ' Fields are read by column position, so they depend on the column order of
                ' billMaster. Column 15 is not read.
                bTy.Text = ds.Tables("cha").Rows(0)(1).ToString
                bdat.Text = ds.Tables("cha").Rows(0)(2).ToString
                cBuy.Text = ds.Tables("cha").Rows(0)(3).ToString
                cBuyAdd.Text = ds.Tables("cha").Rows(0)(4).ToString
                cShipAdd.Text = ds.Tables("cha").Rows(0)(5).ToString
                bvatno.Text = ds.Tables("cha").Rows(0)(6).ToString
                ' The challan is stored as a full key, so its first four characters are dropped to
                ' match the cno list.
                cno.Text = ds.Tables("cha").Rows(0)(7).ToString.Substring(4)
                cdat.Text = ds.Tables("cha").Rows(0)(8).ToString
                tno.Text = ds.Tables("cha").Rows(0)(9).ToString
                tqt.Text = ds.Tables("cha").Rows(0)(10).ToString
                tamt.Text = ds.Tables("cha").Rows(0)(11).ToString
                ' Val turns an empty value into 0, shown as 0.00.
                ttax.Text = Format(Val(ds.Tables("cha").Rows(0)(12).ToString), "0.00")
                gtot.Text = ds.Tables("cha").Rows(0)(13).ToString
                inw.Text = ds.Tables("cha").Rows(0)(14).ToString
                ' Column 16 holds the remark.
                brem.Text = ds.Tables("cha").Rows(0)(16).ToString

                st = "select  * from BillItem where BILL_NO=" & CDbl(busi.Text) * 10000 + CDbl(bno.Text)
                ' The item rows of the same bill are passed to showItem as a query string.
                showItem(st)

            Catch ex As Exception
                MsgBox(" Selection Error" + ex.ToString)
            End Try

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Picking a challan fills the buyer fields from riceMaster and then refuses a challan that
    ''' already has a bill. Otherwise it binds the challan's items to dg1 and narrows cnam to their
    ''' commodities.
    ''' </summary>
    Private Sub cno_SelectedIndexChanged_1(sender As System.Object, e As System.EventArgs) Handles cno.SelectedIndexChanged

        Try
            Dim pno, ptyp As String
            Dim ds As DataSet

            st = "select  * from riceMaster where Challan=" & CDbl(busi.Text) * 10000 + CDbl(cno.Text)
            adp = New OleDbDataAdapter(st, cn)
            ds = New DataSet
            r = adp.Fill(ds, "cha")
            If r = 0 Then
                MsgBox(" Invalid Challan Code.")
                Exit Sub
            End If

            cdat.Text = ds.Tables("cha").Rows(0)(1).ToString
            cBuy.Text = ds.Tables("cha").Rows(0)(2).ToString
            cBuyAdd.Text = ds.Tables("cha").Rows(0)(3).ToString
            pno = ds.Tables("cha").Rows(0)(7).ToString
            ptyp = ds.Tables("cha").Rows(0)(8).ToString

            ' Column 7 holds the bill number. Val gives 0 for an empty value, so a challan with no
            ' bill passes this check.
            If Val(pno) <> 0 Then
                MsgBox("Bill for Challan-" & cno.Text & " has already created." & Environment.NewLine() & "Bill No=" & pno & ", Type=" & ptyp)
                Exit Sub
            End If

            st = "select  * from riceItem where Challan=" & CDbl(busi.Text) * 10000 + CDbl(cno.Text)
            adp = New OleDbDataAdapter(st, cn)
            dsDepo = New DataSet
            ' The grid is bound to the new DataSet before Fill, so it shows the table that Fill
            ' adds.
            dg1.DataSource = dsDepo
            r = adp.Fill(dsDepo, "cha")

            ' cnam now lists only this challan's commodities. showComm brings back the full list.
            cnam.Items.Clear()
            Dim i As Integer
            For i = 0 To r - 1
                cnam.Items.Add(dsDepo.Tables("cha").Rows(i)(1).ToString)
            Next

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the full commodity list in cnam after a challan has narrowed it. cnam1 is left
    ''' unchanged.
    ''' </summary>
    Private Sub showComm_Click(sender As System.Object, e As System.EventArgs) Handles showComm.Click
        Dim i As Integer
        Try
            st = "select Commodity from commo where Commodity not in('Milling','Paddy') order by Commodity"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            cnam.Items.Clear()
            For i = 0 To r - 1
                cnam.Items.Add(ds1.Tables("cha").Rows(i)(0).ToString)
            Next

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs)


    End Sub

    Private Sub tno_Click(sender As System.Object, e As System.EventArgs) Handles tno.Click
        Dim i As Integer
        Try
            ' The vehicle list is built from vehicles already used on bills and is rebuilt on each
            ' click.
            st = "select distinct Vehicle from billMaster order by 1"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            tno.Items.Clear()
            For i = 0 To r - 1
                tno.Items.Add(ds1.Tables("cha").Rows(i)(0).ToString)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub


    Private Sub tno_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles tno.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Picking a commodity takes its quantity from the challan's item row, then its rate and hsn
    ''' from Commo. Setting crat.Text fires crat_TextChanged, which recomputes the amounts.
    ''' </summary>
    Private Sub cnam_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cnam.SelectedIndexChanged


        Try

            st = "select  * from riceItem where Challan=" & CDbl(busi.Text) * 10000 + CDbl(cno.Text) & " and Commodity=?"
            adp = New OleDbDataAdapter(st, cn)
            ' OleDb binds parameters by position, so the name @Commodity is not used; it fills the
            ' single ? in the query.
            adp.SelectCommand.Parameters.AddWithValue("@Commodity", cnam.Text)
            dsDepo = New DataSet
            dg1.DataSource = dsDepo
            r = adp.Fill(dsDepo, "cha")
            ' With no item row, cqt keeps whatever quantity it held before.
            If r <> 0 Then
                cqt.Text = dsDepo.Tables("cha").Rows(0)(3).ToString
            End If
            ' camt is reset to "0" before the new rate recomputes it.
            camt.Text = "0"
            st = "select * from Commo where Commodity=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Commodity", cnam.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                crat.Text = ds1.Tables("cha").Rows(0)(1).ToString
                hsn.Text = ds1.Tables("cha").Rows(0)(5).ToString
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Repeats the bill list, bill type list and next bill number steps of loading, without
    ''' reloading the commodity or challan lists.
    ''' </summary>
    Private Sub cnew_Click(sender As System.Object, e As System.EventArgs) Handles cnew.Click
        Dim i, j, k As Integer

        Try
            st = "select * from billmaster order by BILL_NO"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            bno.Items.Clear()
            For i = 0 To r - 1
                bno.Items.Add(ds1.Tables("cha").Rows(i)(0).ToString.Substring(4))
            Next
            st = "select distinct Bill_Type from billmaster"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            bTy.Items.Clear()
            For j = 0 To r - 1
                bTy.Items.Add(ds1.Tables("cha").Rows(j)(0))
            Next
            'Code for Next Bill No.

            st = "select max(BILL_NO) from billMaster where BILL_NO between ? and ?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", busi.Text * 10000)
            adp.SelectCommand.Parameters.AddWithValue("?", busi.Text * 10000 + 9999)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If ds1.Tables("cha").Rows(0)(0).ToString = "" Then
                bno.Text = ((CDbl(busi.Text) * 10000) + 1).ToString.Substring(4)
            Else
                k = ds1.Tables("cha").Rows(0)(0).ToString + 1
                bno.Text = k.ToString.Substring(4)
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Example: rate 25.5 and quantity 40 give amt 1020.00, and lamt 20 leaves camt 1000. tax adds
    ''' the GST amounts already shown; they are recomputed only when their own rate boxes change.
    ''' </summary>
    Private Sub crat_TextChanged(sender As System.Object, e As System.EventArgs) Handles crat.TextChanged

        Try

            ' Writing "0" into an empty crat raises this event once more. The box is then not
            ' empty, so the chain stops there.
            crat.Text = IIf(crat.Text = "", 0, crat.Text)
            cqt.Text = IIf(cqt.Text = "", 0, cqt.Text)
            amt.Text = Format(CDbl(crat.Text) * CDbl(cqt.Text), "0.00")

            ' Filling an empty lamt raises lamt_TextChanged, which recomputes camt, tax and net as
            ' well.
            lamt.Text = IIf(lamt.Text = "", 0, lamt.Text)

            camt.Text = Val(amt.Text) - Val(lamt.Text)

            tax.Text = Val(CGSTamt.Text) + Val(SGSTamt.Text) + Val(IGSTamt.Text)
            net.Text = Val(camt.Text) + Val(tax.Text)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on leaving, clicking or editing lamt, so camt follows the deduction on each of these.
    ''' </summary>
    Private Sub lamt_TextChanged(sender As System.Object, e As System.EventArgs) Handles lamt.Leave, lamt.Click, lamt.TextChanged


        Try

            lamt.Text = IIf(lamt.Text = "", 0, lamt.Text)
            camt.Text = Val(amt.Text) - Val(lamt.Text)

            tax.Text = Val(CGSTamt.Text) + Val(SGSTamt.Text) + Val(IGSTamt.Text)
            net.Text = Val(camt.Text) + Val(tax.Text)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Example: camt 1000 and rate 2.5 give CGSTamt 25.00. net is camt plus the sum of all three
    ''' GST amounts.
    ''' </summary>
    Private Sub CGSTrat_TextChanged(sender As System.Object, e As System.EventArgs) Handles CGSTrat.Leave, CGSTrat.TextChanged
        Try

            ' An empty camt or rate is replaced by 0 so CDbl does not throw. Non-numeric text
            ' still throws into the Catch.
            camt.Text = IIf(camt.Text = "", 0, camt.Text)
            CGSTrat.Text = IIf(CGSTrat.Text = "", 0, CGSTrat.Text)
            CGSTamt.Text = Format(CDbl(camt.Text) * CDbl(CGSTrat.Text) / 100, "0.00")

            tax.Text = Val(CGSTamt.Text) + Val(SGSTamt.Text) + Val(IGSTamt.Text)
            net.Text = Val(camt.Text) + Val(tax.Text)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub SGSTrat_TextChanged(sender As System.Object, e As System.EventArgs) Handles SGSTrat.Leave, SGSTrat.TextChanged

        Try

            ' Same steps as CGST, applied to the SGST rate and amount.
            camt.Text = IIf(camt.Text = "", 0, camt.Text)
            SGSTrat.Text = IIf(SGSTrat.Text = "", 0, SGSTrat.Text)
            SGSTamt.Text = Format(CDbl(camt.Text) * CDbl(SGSTrat.Text) / 100, "0.00")

            tax.Text = Val(CGSTamt.Text) + Val(SGSTamt.Text) + Val(IGSTamt.Text)
            net.Text = Val(camt.Text) + Val(tax.Text)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub IGSTrat_TextChanged(sender As System.Object, e As System.EventArgs) Handles IGSTrat.Leave, IGSTrat.TextChanged

        Try

            ' Same steps as CGST, applied to the IGST rate and amount.
            camt.Text = IIf(camt.Text = "", 0, camt.Text)
            IGSTrat.Text = IIf(IGSTrat.Text = "", 0, IGSTrat.Text)
            IGSTamt.Text = Format(CDbl(camt.Text) * CDbl(IGSTrat.Text) / 100, "0.00")

            tax.Text = Val(CGSTamt.Text) + Val(SGSTamt.Text) + Val(IGSTamt.Text)
            net.Text = Val(camt.Text) + Val(tax.Text)

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Checking the box copies the buyer address into the shipping address. Unchecking clears the
    ''' shipping address, even text typed there by hand.
    ''' </summary>
    Private Sub CheckBox1_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox1.Click

        If CheckBox1.Checked = True Then
            cShipAdd.Text = cBuyAdd.Text
        Else
            cShipAdd.Text = ""

        End If

    End Sub
End Class
