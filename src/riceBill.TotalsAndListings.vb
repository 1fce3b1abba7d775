' Handles the bill form's line arithmetic, buyer lookup, bill header update and item listings over
' the shared OLE DB connection cn. A line amount flows from rate and quantity through the
' deduction in lamt to GST, tax and net values, all kept as formatted text in text boxes. The
' listing buttons build a joined BillMaster/BillItem query for showItem. showItem binds the rows
' to the grid and writes sums into the total boxes. Its write to gtot raises gtot_TextChanged,
' which rounds the grand total and fills inw through nct. The handlers reuse the form fields st,
' adp, ds1, dsDepo and r, reassigning them before each use.
Partial Public Class riceBill
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This runs when net is clicked. Example: rate 50, quantity 10 gives amt 500.00, and an lamt
    ''' of 20 leaves camt 480.00. CGST and SGST at 2.5 then give 12.00 each, IGST at 0 gives 0.00,
    ''' and a blank cess leaves tax at 24.00, so net is 504.00.
    ''' </summary>
    Private Sub net_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles net.Click
        ' CDbl needs numeric text in rate and quantity; the Val reads, including the three GST
        ' rate boxes, treat blank or non-numeric text as zero.
        amt.Text = Format(CDbl(crat.Text) * CDbl(cqt.Text), "0.00")
        camt.Text = Format(Val(amt.Text) - Val(lamt.Text), "0.00")
        CGSTamt.Text = Format((CDbl(camt.Text) * Val(CGSTrat.Text)) / 100, "0.00")
        SGSTamt.Text = Format((CDbl(camt.Text) * Val(SGSTrat.Text)) / 100, "0.00")
        IGSTamt.Text = Format((CDbl(camt.Text) * Val(IGSTrat.Text) / 100), "0.00")
        ' Unlike the three GST amounts, cess is added as an amount already typed in and is not
        ' computed from camt.
        tax.Text = Format(Val(CGSTamt.Text) + Val(SGSTamt.Text) + Val(IGSTamt.Text) + Val(cess.Text), "0.00")
        net.Text = Format(Val(camt.Text) + Val(tax.Text), "0.00")
    End Sub

    Private Sub gtot_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gtot.TextChanged
        ' Math.Round on a Double rounds halves to even, so 1234.56 becomes 1235.00 but 1234.5
        ' becomes 1234.00.
        gtot.Text = Format(Math.Round(Val(gtot.Text)), "0.00")
        Try
            w = "Rs."
            If gtot.Text = "" Or CDbl(gtot.Text) = 0 Then
                inw.Text = ""
            Else
                ' w is reset to Rs. just before nct runs with the whole-number total. Whatever w
                ' holds afterwards is shown in inw with Only. appended.
                nct(Int(Val(gtot.Text)))
                inw.Text = w & " Only."
            End If
        Catch ex As Exception
            MsgBox("Invalid No.")
        End Try
    End Sub
    Private Sub updat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles updat.Click
        Try
            cn.Open()
            ' The key is built as busi times 10000 plus bno, relying on implicit numeric
            ' conversion of both texts. For example, busi 3 and bno 45 give BILL_NO 30045.
            st = "update BillMaster set BILL_DAT=?, BuyerName=?,BillAddress=?,ShipAddress=?,BuyerGSTIN=?,Vehicle=? where BILL_NO=" & (busi.Text * 10000 + bno.Text)
            cmd = New OleDb.OleDbCommand(st, cn)
            ' OleDb binds parameters by position, so these AddWithValue calls must stay in the
            ' same order as the ? placeholders, and the names carry no meaning.
            cmd.Parameters.AddWithValue("@BILL_DAT", bdat.Text)
            cmd.Parameters.AddWithValue("@BuyerName", cBuy.Text.Trim)
            cmd.Parameters.AddWithValue("@BillAddress", cBuyAdd.Text.Trim)
            cmd.Parameters.AddWithValue("@ShipAddress", cShipAdd.Text)
            cmd.Parameters.AddWithValue("@BuyerGSTIN", bvatno.Text.Trim)
            cmd.Parameters.AddWithValue("@Vehicle", tno.Text)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
    Private Sub cqt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cqt.TextChanged
        Try
            ' Blank rate, quantity or lamt boxes are replaced with 0 so that the CDbl and Val
            ' reads below have a number to work with.
            crat.Text = IIf(crat.Text = "", 0, crat.Text)
            cqt.Text = IIf(cqt.Text = "", 0, cqt.Text)
            amt.Text = Format(CDbl(crat.Text) * CDbl(cqt.Text), "0.00")
            lamt.Text = IIf(lamt.Text = "", 0, lamt.Text)
            camt.Text = Val(amt.Text) - Val(lamt.Text)
            ' Here tax sums only the GST amounts already on screen, without cess, and camt, tax
            ' and net are written unformatted.
            tax.Text = Val(CGSTamt.Text) + Val(SGSTamt.Text) + Val(IGSTamt.Text)
            net.Text = Val(camt.Text) + Val(tax.Text)

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub cBuy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBuy.Click
        st = "select  distinct BuyerName from BillMaster order by BuyerName"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        ds1 = New DataSet
        ' Fill returns the row count, and the loop uses it to copy each distinct buyer name into
        ' the list, which is cleared first so repeated clicks do not duplicate names.
        r = adp.Fill(ds1, "cha")
        cBuy.Items.Clear()
        For j As Integer = 0 To r - 1
            cBuy.Items.Add(ds1.Tables("cha").Rows(j).Item(0).ToString)
        Next
    End Sub

    Private Sub cBuy_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBuy.SelectedIndexChanged
        Try
            st = "select * from BillMaster where BuyerName=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@BuyerName", cBuy.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r = 0 Then
                MsgBox(" Invalid Seller Data.")
            Else
                ' Only the first matching row is read, and its columns 4, 5 and 6 are taken by
                ' position, so this depends on the BillMaster column order.
                cBuyAdd.Text = ds1.Tables("cha").Rows(0).Item(4).ToString
                cShipAdd.Text = ds1.Tables("cha").Rows(0).Item(5).ToString
                bvatno.Text = ds1.Tables("cha").Rows(0).Item(6).ToString
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub totPeri_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles totPeri.Click

        ' cdate on both sides compares dates rather than text, and BETWEEN includes both dp1 and
        ' dp2. Ordering by 1 sorts on BillItem's first column.
        st = "select  i.* from BillMaster m,BillItem i where m.BILL_NO=i.BILL_NO and cdate(BILL_DAT) between cdate('" & dp1.Text & "') and cdate('" & dp2.Text & "')  order by 1"
        showItem(st)
    End Sub

    Private Sub totSeller_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles totSeller.Click

        ' Doubling single quotes keeps a name such as O'Neil inside the literal as O''Neil.
        st = "select  i.* from BillMaster m,BillItem i where m.BILL_NO=i.BILL_NO and BuyerName='" & cBuy.Text.Replace("'", "''") & "' and cdate(BILL_DAT) between cdate('" & dp1.Text & "') and cdate('" & dp2.Text & "')  order by 1"
        showItem(st)
    End Sub

    Private Sub totType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles totType.Click

        st = "select  i.* from BillMaster m,BillItem i where m.BILL_NO=i.BILL_NO and Commodity='" & cnam1.Text.Replace("'", "''") & "' and cdate(BILL_DAT) between cdate('" & dp1.Text & "') and cdate('" & dp2.Text & "')  order by 1"
        showItem(st)
    End Sub

    Sub showItem(ByVal ddd As String)
        Try
            st = ddd
            adp = New OleDb.OleDbDataAdapter(st, cn)
            dsDepo = New DataSet
            dg1.DataSource = dsDepo
            r = adp.Fill(dsDepo, "cha")
            co.Text = r
            dg1.DataSource = dsDepo
            dg1.DataMember = "cha"
            Dim sumQty, sumInt As Double
            sumQty = 0
            sumInt = 0
            Dim tax, amt As Double
            tax = 0
            amt = 0
            For i As Integer = 0 To r - 1
                ' The sums read BillItem columns 3, 8, 16 and 17 by position from the i.* result.
                ' A null cell turns into empty text and makes CDbl throw, so the whole listing
                ' falls to the message box.
                sumQty = sumQty + CDbl(dsDepo.Tables("cha").Rows(i).Item(3).ToString)
                sumInt = sumInt + CDbl(dsDepo.Tables("cha").Rows(i).Item(8).ToString)
                tax = tax + CDbl(dsDepo.Tables("cha").Rows(i).Item(16).ToString)
                amt = amt + CDbl(dsDepo.Tables("cha").Rows(i).Item(17).ToString)
            Next
            tqt.Text = Format(sumQty, "0.00000")
            tamt.Text = Format(sumInt, "0.00")
            ttax.Text = Format(tax, "0.00")
            ' Assigning gtot raises gtot_TextChanged, which rounds this sum to a whole number and
            ' writes the amount in words into inw.
            gtot.Text = Format(amt, "0.00")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub gtot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gtot.Click

    End Sub
End Class
