' Handles several actions on a voucher form: deleting one voucher number from every per-ledger
' table L<id>, from each table in tables and from Voucher; deleting every ledger row on a chosen
' date; exporting grid dg1 to an Excel sheet; and printing a cash money receipt. The receipt path
' runs in a fixed order. PayPrint_Click fills the word arrays u, t and teen, nct and fun build the
' amount in words into w, and the one-row LedgerPrint table is rewritten. PrintHeader and
' printFooter then read that row back into TextToPrint, and PrintDocument1_PrintPage draws the
' text page by page using the offset a. The database handlers share st, cmd, adp, ds1, r and cn,
' open cn when it is closed and close it in Finally.
Imports System.Drawing.Printing
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.Shared
Imports excel = Microsoft.Office.Interop.Excel

Partial Public Class CommonExp
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Deletes the voucher numbered Val(vno.Text) from every place it can appear, then reloads the
    ''' grid for the ledger named in lna. Non-numeric text gives Val 0, so rows with VNo 0 are
    ''' targeted.
    ''' </summary>
    Private Sub dele_Click(sender As Object, e As EventArgs) Handles dele.Click
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()

            ' The first column of each Ledger row supplies the id that names a per-ledger table
            ' L<id>.
            st = "select * from Ledger order by LName"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            For i = 0 To r - 1
                ' This conversion sits outside the inner Try, so a non-numeric id goes to the
                ' outer Catch and stops the remaining deletes.
                Dim Ledg As Integer = ds1.Tables("cha").Rows(i).Item(0).ToString
                Try
                    st = "delete from L" & Ledg & " where vNo=?"
                    cmd = New OleDb.OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", Val(vno.Text))
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    ' A failing delete, such as one for a ledger whose table does not exist, is
                    ' skipped so the remaining ledgers are still cleared.
                    Continue For
                End Try
            Next

            ' The same voucher number is removed from each table named in tables, with failures
            ' skipped the same way.
            For i = 0 To tables.Length - 1
                Try
                    st = "delete from " & tables(i) & " where VNo=?"
                    cmd = New OleDb.OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", Val(vno.Text))
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    Continue For
                End Try
            Next

            ' This delete has no inner Try, so a failure here skips the success message and the
            ' refresh and shows the exception instead.
            st = "delete from Voucher where VNo=?"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", Val(vno.Text))
            cmd.ExecuteNonQuery()
            MsgBox("Successfully Deleted.")
            Dim LID As Integer = LedgerId(lna.Text)
            ' cdate converts VDate in the query, so rows are ordered by date value and then by
            ' voucher number.
            st = "select * from L" & LID & " order by cdate(VDate),VNo"
            dispVoucher(st)
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            ' Runs after both success and failure, so cn is closed at the end of every click.
            cn.Close()
        End Try
    End Sub

    Private Sub dg1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dg1.CellContentClick

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Opens a new LedgerEntry form prefilled with the current ledger name and the Sundry
        ' Creditors group, with its updat control hidden.
        Dim obj As New LedgerEntry
        obj.rLi.Checked = True
        obj.leg.Text = lna.Text
        obj.grp.Text = "Sundry Creditors"
        obj.updat.Visible = False
        obj.Show()
    End Sub

    ''' <summary>
    ''' Removes every row whose vDate equals dDat.Text from every per-ledger table L&lt;id&gt;,
    ''' passing the picker's text as the parameter value.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()

            st = "select * from Ledger"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            Dim ds1 As New DataSet
            r = adp.Fill(ds1, "cha")
            For i = 0 To r - 1
                Dim Ledg As Integer = ds1.Tables("cha").Rows(i).Item(0).ToString
                Try
                    st = "delete from L" & Ledg & " where vDate=?"
                    cmd = New OleDb.OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", dDat.Text)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    ' Tables that are missing or reject the delete are skipped, so the other
                    ' ledgers are still processed.
                    Continue For
                End Try
            Next
            MsgBox("Done")
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub dDat_ValueChanged(sender As Object, e As EventArgs) Handles dDat.ValueChanged
        chDat.Text = dDat.Text
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged

    End Sub

    Private Sub RadioButton1_Click(sender As Object, e As EventArgs) Handles RadioButton1.Click
        MsgBox("Create New Ledger Name in 'Under-Ledger' Box.")
        lna.Text = ""
        ' Clears lna and presets lnagrp to Indirect Expenses so a new ledger name can be typed.
        lnagrp.Text = "Indirect Expenses"
    End Sub

    Private Sub dAmt_TextChanged(sender As Object, e As EventArgs) Handles dAmt.TextChanged
        comAmt.Text = dAmt.Text
    End Sub

    ''' <summary>
    ''' Releases the COM reference held by obj and then forces a garbage collection so the runtime
    ''' wrappers are finalized. Any error from the release is swallowed.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        'releases all excel.exe processes assigned objects
        ' This method is very important.
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Writes dg1 to a new workbook with header texts in row 1 and grid row i in sheet row i + 2,
    ''' because Excel cells are 1-based. The file is saved as report.xls, resolved against the
    ''' current working directory, and then opened in Excel.
    ''' </summary>
    Private Sub exp_excel_Click(sender As Object, e As EventArgs) Handles exp_excel.Click
        Dim i As Integer
        Dim j As Integer
        Dim misValue As Object = System.Reflection.Missing.Value
        Dim xlApp As excel.Application = New excel.ApplicationClass()
        Dim xlWorkBook As excel.Workbook = Nothing
        Dim xlWorkSheet1 As excel.Worksheet = Nothing
        Dim reportPath As String = System.IO.Path.GetFullPath("report.xls")
        Try
            xlWorkBook = xlApp.Workbooks.Add(misValue)
            xlWorkSheet1 = CType(xlWorkBook.Sheets("sheet1"), excel.Worksheet)
            For i = 0 To dg1.ColumnCount - 1
                xlWorkSheet1.Cells(1, i + 1) = dg1.Columns(i).HeaderText
            Next
            ' Stops at RowCount - 2, so the grid's last row is not exported; with 5 grid rows,
            ' rows 0 to 3 go to sheet rows 2 to 5.
            For i = 0 To dg1.RowCount - 2
                For j = 0 To dg1.ColumnCount - 1
                    ' Every exported cell must hold a value. ToString on a Nothing value throws,
                    ' and the export then stops.
                    xlWorkSheet1.Cells(i + 2, j + 1) = dg1(j, i).Value.ToString()
                Next
            Next
            xlWorkSheet1.SaveAs(reportPath)
        Catch ex As Exception
            MsgBox(ex.ToString)
            ' Finally still runs after Exit Sub, so Excel is shut down even on failure, but the
            ' message and launch below are skipped.
            Exit Sub
        Finally
            ' Close(False) discards changes because the sheet was already saved. The workbook is
            ' closed and Excel quit before the references are released, otherwise the Excel
            ' process can stay running.
            If xlWorkBook IsNot Nothing Then xlWorkBook.Close(False)
            xlApp.Quit()
            releaseObject(xlApp)
            releaseObject(xlWorkBook)
            releaseObject(xlWorkSheet1)
        End Try
        MsgBox("You can find the file " & reportPath)
        ' The path is wrapped in quotes so a folder name containing spaces reaches Excel as one
        ' argument.
        System.Diagnostics.Process.Start("excel.Exe", """" & reportPath & """")
    End Sub

    Private Sub cnam_TextChanged(sender As Object, e As EventArgs) Handles cnam.TextChanged
        payTo.Text = cnam.Text
    End Sub

    '***********************code for number to words**************
    Public Sub fun(ByVal n As Integer)
        ' Appends the words for n from 1 to 99 to w: 11 to 19 use teen(n Mod 10), 1 to 9 use u(n),
        ' exact tens use t(n / 10), and the rest use tens then units. For example, 47 gives t(4) &
        ' " " & u(7), and 10 falls to the tens branch and yields t(1).
        If n > 10 And n < 20 Then w = w & teen(n Mod 10) Else If n > 0 And n < 10 Then w = w & u(n) Else If n Mod 10 = 0 Then w = w & t(Int(n / 10)) Else w = w & t(Int(n / 10)) & " " & u(n Mod 10)
    End Sub
    '***************************************
    Public Sub nct(ByVal n As Integer)
        ' Splits n into Indian-system groups from largest to smallest: crores (10,000,000), lakhs
        ' (100,000), thousands, hundreds, then the remainder below 100. Each group goes through
        ' fun followed by its unit word, and Mod removes it before the next check. For example,
        ' 1234567 gives Twelve Lac, Thirty Four Thousand, Five Hundred, Sixty Seven.
        If (n > 9999999 And n < 1000000000) Then
            fun(Int(n / 10000000))
            w = w & " Crore "
            n = n Mod 10000000
        End If
        If n > 99999 And n < 10000000 Then
            fun(Int(n / 100000))
            w = w & " Lac "
            n = n Mod 100000
        End If

        If (n > 999 And n < 100000) Then
            fun(Int(n / 1000))
            w = w & " Thousand "
            n = n Mod 1000
        End If
        If (n > 99 And n < 1000) Then
            fun(Int(n / 100))
            w = w & " Hundred "
            n = n Mod 100
        End If
        ' A zero remainder adds nothing, so 500 ends after "Hundred", and for n = 0 w stays empty.
        If n <> 0 Then
            fun(n)   '#### for less than 100
        End If
    End Sub
    '********************************
    Private Sub PayPrint_Click(sender As Object, e As EventArgs) Handles PayPrint.Click
        ' The word arrays are refilled on every click before nct runs; for n from 1 to 99, fun
        ' only reads indexes 1 to 9.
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

        '######using above values#####
        Try
            Dim wrd As String
            Dim tempAmt As String
            tempAmt = ""
            ' An empty amount box falls back to printAmt.
            If dAmt.Text = "" Then
                tempAmt = printAmt
            Else
                tempAmt = dAmt.Text
            End If

            ' Printing goes ahead only when rd11 is checked; Exit Sub still runs Finally, which
            ' closes cn.
            If rd11.Checked = False Then
                MsgBox("Print Not Possible for Non-Cash")
                Exit Sub
            End If

            If cn.State = ConnectionState.Closed Then cn.Open()

            ' LedgerPrint is emptied so it holds only the row inserted below, which PrintHeader
            ' reads as row 0.
            st = "delete from LedgerPrint"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

            '###### Number to Words Conversion
            w = ""
            ' Val parses the leading number and Int drops the fraction, so 1250.75 becomes 1250
            ' and only whole units are spelled out, while Debit below keeps the decimals.
            nct(Int(Val(tempAmt)))
            wrd = w
            '##########


            st = "insert into LedgerPrint(vNo,vDate,DrCr,Lname,vType,Debit,Credit,Remark) values(?,?,?,?,?,?,0,'')"
            ' The columns are reused for the receipt: DrCr holds the ledger name from lna, Lname
            ' the address from comAdd, vType the amount in words and Debit the amount. Credit is 0
            ' and Remark is empty, and PrintHeader reads these values back by position.
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", Val(vno.Text))
            cmd.Parameters.AddWithValue("?", dDat.Text)
            cmd.Parameters.AddWithValue("?", lna.Text)
            cmd.Parameters.AddWithValue("?", comAdd.Text)
            cmd.Parameters.AddWithValue("?", wrd)
            cmd.Parameters.AddWithValue("?", Val(tempAmt))
            cmd.ExecuteNonQuery()


            ' Builds TextToPrint; printFooter also shows it for confirmation and sets pFlag to 1
            ' unless the answer is No.
            PrintHeader()
            ItemsToBePrinted()
            printFooter()
            If pFlag = 1 Then
                ' StandardPrintController prints without the default progress dialog.
                Dim objStandardPrintController As New StandardPrintController
                PrintDocument1.PrintController = objStandardPrintController

                Try
                    ' Print raises PrintPage once per page until HasMorePages is False.
                    PrintDocument1.Print()
                Catch exc As Exception
                    MsgBox(exc.Message)
                End Try
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Draws TextToPrint from offset a into the printable area inside the default margins, then
    ''' advances a by the number of characters that fit so the next PrintPage call continues from
    ''' there. PaperSize and Margins are measured in hundredths of an inch.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
            Using printFont As New Font("Courier New", 8, FontStyle.Bold)
                Dim PrintAreaHeight, PrintAreaWidth, marginLeft, marginTop As Integer
                With PrintDocument1.DefaultPageSettings
                    PrintAreaHeight = .PaperSize.Height - .Margins.Top - .Margins.Bottom
                    PrintAreaWidth = .PaperSize.Width - .Margins.Left - .Margins.Right
                    marginLeft = .Margins.Left
                    marginTop = .Margins.Top
                End With

                Dim iNumberofLinesPerPage As Integer = Math.Round(PrintAreaHeight / 1)

                Dim rectPrintingArea As New Rectangle(marginLeft, marginTop, PrintAreaWidth, PrintAreaHeight)

                Dim fmt As New StringFormat(StringFormatFlags.LineLimit)
                Dim intLinesFilled As Integer
                Dim intCharsFitted As Integer
                ' Mid is 1-based and Substring is 0-based, so Mid(TextToPrint, a + 1) and
                ' Substring(a, ...) start at the same character. LineLimit keeps whole lines only,
                ' so intCharsFitted counts only characters on lines that fully fit.
                e.Graphics.MeasureString(Mid(TextToPrint, a + 1), printFont, New SizeF(PrintAreaWidth, PrintAreaHeight), fmt, intCharsFitted, intLinesFilled)

                e.Graphics.DrawString(TextToPrint.Substring(a, intCharsFitted), printFont, Brushes.Black, rectPrintingArea, fmt)
                a += intCharsFitted
                If a < TextToPrint.Length Then
                    e.HasMorePages = True
                Else
                    e.HasMorePages = False
                    ' Resetting a after the last page lets the next print job start from the
                    ' beginning.
                    a = 0
                End If
            End Using

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Character offset into TextToPrint of the first character not yet printed; it persists across
    ''' PrintPage calls within one job.
    ''' </summary>
    Dim a As Integer

    Public Sub PrintHeader()

        '*******************
        TextToPrint = ""
        ' Rebuilds TextToPrint from scratch as the receipt header, reading the single LedgerPrint
        ' row through cn, which the caller must already have opened.
        Dim i As Integer
        Dim sp As String = ""
        Dim space As String
        Dim lenDoc As String = ""

        i = lenDoc.Length

        ''************voucher header, Auto center**************
        st = "MONEY RECEIPT"
        i = st.Length
        ' Centers the title in a 40-character line: "MONEY RECEIPT" has 13 characters, (40 - 13) /
        ' 2 = 13.5, and Math.Round gives 14 spaces.
        space = New String(" "c, Math.Round((40 - i) / 2))
        TextToPrint = TextToPrint + space + st + System.Environment.NewLine
        ''**************************

        st = "----------------------------------------^--"
        TextToPrint = TextToPrint + st + System.Environment.NewLine

        st = "select  vNo,vDate,DrCr,Lname,vType,Debit,Credit,Remark from LedgerPrint"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")

        If r <> 0 Then
            ' Fields are read by position in the select list: 0 voucher number, 1 date, 2 ledger
            ' name, 3 address, 4 amount in words, 5 amount. The variable names follow the column
            ' names, not the contents.
            Dim vn As String = Val(ds1.Tables("cha").Rows(0).Item(0).ToString)
            Dim dn As String = ds1.Tables("cha").Rows(0).Item(1).ToString
            Dim drCr As String = ds1.Tables("cha").Rows(0).Item(2).ToString
            Dim name As String = ds1.Tables("cha").Rows(0).Item(3).ToString
            Dim add As String = ds1.Tables("cha").Rows(0).Item(4).ToString
            Dim amt As String = ds1.Tables("cha").Rows(0).Item(5).ToString


            st = "              Date :" + dn
            TextToPrint = TextToPrint + st + System.Environment.NewLine

            st = "----------------------------------------^--"
            TextToPrint = TextToPrint + st + System.Environment.NewLine

            st = "NAME: " + System.Environment.NewLine + drCr
            TextToPrint = TextToPrint + st + System.Environment.NewLine

            st = "Address : " + System.Environment.NewLine + name
            TextToPrint = TextToPrint + st + System.Environment.NewLine

            ' The "0.00" format always shows two decimals, so 1250 prints as 1250.00.
            st = "Amount : " + Format(Val(amt), "0.00")
            TextToPrint = TextToPrint + st + System.Environment.NewLine

            st = "(" + add + ")"
            TextToPrint = TextToPrint + st + System.Environment.NewLine
        Else
            ' Without a row the header stays at the title and rule, and PayPrint_Click still calls
            ' printFooter afterwards.
            MsgBox("Id for Print Not Created.")
            Exit Sub
        End If

        st = "----------------------------------------^--"
        TextToPrint = TextToPrint + st + System.Environment.NewLine


    End Sub

    Public Sub ItemsToBePrinted()
    End Sub
    Public Sub printFooter()

        ' Appends spacing and the two signature labels, then shows the whole receipt in a Yes/No
        ' box. pFlag becomes 0 on No and 1 otherwise, and PayPrint_Click prints only when it is 1.
        Dim intHeigt As Integer = 0
        Dim sp As String = ""
        st = ""
        TextToPrint = TextToPrint + st + System.Environment.NewLine + System.Environment.NewLine + System.Environment.NewLine

        st = "Auth. Sign."
        TextToPrint = TextToPrint + st + System.Environment.NewLine + System.Environment.NewLine + System.Environment.NewLine + System.Environment.NewLine

        st = "Receiver Sign."
        TextToPrint = TextToPrint + st + System.Environment.NewLine + System.Environment.NewLine + System.Environment.NewLine
        '****************************
        If MessageBox.Show(TextToPrint + System.Environment.NewLine + " Confirm Print Memo?", "Print", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
            pFlag = 0
        Else
            pFlag = 1
        End If
        '********************

    End Sub

End Class
