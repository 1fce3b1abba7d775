' A Windows form for gate passes: it lists vehicles from the sales tables, previews the sale lines
' of one vehicle on a date, saves those lines as rows of a numbered gate pass, and prints a text
' memo of a saved pass. It works through the shared variables st, adp, cn, ds1, dsDepo, r and cmd,
' so each handler replaces their contents. Printing builds one string, TextToPrint, in three steps
' that must run in order: PrintHeader resets it, ItemsToBePrinted appends the item lines, and
' printFooter appends the totals and asks for confirmation. PrintPage then draws that string page
' by page, tracking its place with m_nPrintingIndex.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.math
Public Class GatePassToday
    ''' <summary>
    ''' Set by printFooter to 1 when the user confirms the memo and to 0 otherwise; Button2 prints
    ''' only when it is 1.
    ''' </summary>
    Dim pFlag As Integer
    ''' <summary>
    ''' Total bags for the pass, summed from GatePass column 4 by ItemsToBePrinted and printed by
    ''' printFooter.
    ''' </summary>
    Public totamt As Double = 0
    ''' <summary>
    ''' Number of GatePass rows (item lines) in the pass, set by ItemsToBePrinted for the footer.
    ''' </summary>
    Public count As Integer = 0
    ''' <summary>
    ''' Composite format set by PrintHeader: first column left-aligned in 22 characters, the other
    ''' two in 10 each.
    ''' </summary>
    Public forma As String
    Public forma2 As String
    Public forma3 As String
    ''' <summary>
    ''' Holds the whole memo text; PrintHeader clears it, the next two steps append to it, and
    ''' PrintPage reads from it.
    ''' </summary>
    Private TextToPrint As String = ""
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Close()
    End Sub
    Private Sub tno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tno.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Fills the vehicle list from the distinct SaleMaster vehicles, sorted by the first selected
    ''' column ("order by 1").
    ''' </summary>
    Private Sub GatePassToday_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim d_date As String = Format(Date.Now.Day, "00") + "-" + Format(Date.Now.Month, "00") + "-" + Format(Date.Now.Year, "0000")

            st = "select distinct Vehicle from SaleMaster order by 1"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            ' Fill returns the number of rows it added, which is used as the loop bound.
            r = adp.Fill(ds1, "cha")

            tno.Items.Clear()

            For i As Integer = 0 To r - 1
                tno.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString())
            Next
        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Previews the sale lines for the date in sdat and the chosen vehicle, joining SaleMaster to
    ''' SaleItem on Challan, and shows the row count with bag and quantity totals.
    ''' </summary>
    Private Sub creaSunCr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles creaSunCr.Click
        [Type] = "gatepass"
        Try
            Dim d_date As String = Format(Date.Now.Day, "00") + "-" + Format(Date.Now.Month, "00") + "-" + Format(Date.Now.Year, "0000")
            If tno.Text = "" Then
                MsgBox(" Empty Truck Data.")
                Exit Sub
            End If
            st = "select Commodity,Bags,KgPerBag,Qty,Remark,mm.Challan,Buyer,BuyerAddress from SaleMaster mm,SaleItem ii where mm.Challan= ii.Challan and Challan_Date=? and Vehicle=?"
            adp = New OleDbDataAdapter(st, cn)
            ' OleDb ignores parameter names and binds by position, so the first value fills
            ' Challan_Date and the second fills Vehicle; this order must match the "?" marks.
            adp.SelectCommand.Parameters.AddWithValue("?", sdat.Text)
            adp.SelectCommand.Parameters.AddWithValue("?", tno.Text)
            dsDepo = New DataSet
            dg1.DataSource = dsDepo
            r = adp.Fill(dsDepo, "cha")
            co.Text = r

            dg1.DataSource = dsDepo
            dg1.DataMember = "cha"
            Dim tb As Integer = 0
            Dim tq As Double = 0.0
            For i As Integer = 0 To r - 1
                ' Bags (column 1) is added through implicit string-to-number conversion and Qty
                ' (column 3) through CDbl; rows of 10 and 5 bags give tb = 15. A non-numeric value
                ' throws and is reported by the Catch.
                tb = tb + dsDepo.Tables("cha").Rows(i).Item(1).ToString()
                tq = tq + CDbl(dsDepo.Tables("cha").Rows(i).Item(3).ToString())
            Next
            totB.Text = tb
            totQ.Text = tq
            ' This check runs after the totals are written, so with no rows the grid is empty and
            ' both totals show 0 before the message appears.
            If r = 0 Then
                MsgBox("No Sale for the Date.")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(" Database error:" + ex.ToString())
        Finally
            ' Fill opens a closed connection itself and closes it again; this Finally still runs
            ' after the early Exit Sub.
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the existing pass numbers and proposes the next one as the current maximum plus one.
    ''' </summary>
    Private Sub cnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cnew.Click

        st = "select  PassNo from GatePass order by 1"
        adp = New OleDbDataAdapter(st, cn)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")
        cNo.Items.Clear()
        For i As Integer = 0 To r - 1
            cNo.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString())
        Next

        st = "select max(PassNo) from GatePass"
        adp = New OleDbDataAdapter(st, cn)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")
        ' On an empty table, max() returns one row holding DBNull, whose ToString is empty, so
        ' numbering starts at 1.
        If ds1.Tables("cha").Rows(0).Item(0).ToString() = "" Then
            cNo.Text = 1
        Else
            ' With a maximum of 41 this gives 42.
            Dim ee As Integer = ds1.Tables("cha").Rows(0).Item(0) + 1
            cNo.Text = ee
        End If
    End Sub

    ''' <summary>
    ''' Saves the selected vehicle's sale lines for the sdat date as one GatePass row per line,
    ''' under the number in cNo.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If cNo.Text = "" Or tno.Text = "" Then
            MsgBox(" Empty Quantity Data.")
            Exit Sub
        End If
        Try

            st = "select  * from GatePass where PassNo=?"
            adp = New OleDbDataAdapter(st, cn)
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", cNo.Text)
            dsDepo = New DataSet
            dg1.DataSource = dsDepo
            r = adp.Fill(dsDepo, "cha")
            ' Any existing row with this pass number stops the save, so rows of two passes are
            ' never merged under one number.
            If r <> 0 Then
                MsgBox("Gate Pass No. Already Exist.")
                Exit Sub
            End If

            ' ExecuteNonQuery needs an open connection, whereas Fill opens one itself.
            If cn.State = ConnectionState.Closed Then cn.Open()
            st = "select Commodity,Bags,KgPerBag,Qty,Remark,mm.Challan,Buyer,BuyerAddress from SaleMaster mm,SaleItem ii where mm.Challan= ii.Challan and Challan_Date=? and Vehicle=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", sdat.Text)
            adp.SelectCommand.Parameters.AddWithValue("?", tno.Text)
            dsDepo = New DataSet
            dg1.DataSource = dsDepo
            r = adp.Fill(dsDepo, "cha")
            If r = 0 Then
                MsgBox("No Sale for the Date.")
                Exit Sub
            End If
            ' Pass number, date, vehicle and remark are the same on every inserted row; commodity,
            ' bags, kg per bag, quantity and challan change per sale line.
            Dim pno As String, dat As String, vno As String, remk As String, challan As String, commo As String, bag As String, kgb As String, qty As String
            pno = cNo.Text
            dat = cdat.Text
            vno = tno.Text
            remk = crem.Text
            For i As Integer = 0 To r - 1
                commo = dsDepo.Tables("cha").Rows(i).Item(0).ToString()
                bag = dsDepo.Tables("cha").Rows(i).Item(1).ToString()
                kgb = dsDepo.Tables("cha").Rows(i).Item(2).ToString()
                qty = dsDepo.Tables("cha").Rows(i).Item(3).ToString()
                challan = dsDepo.Tables("cha").Rows(i).Item(5).ToString()
                ' The nine values follow the table's column order: pass no, date, vehicle,
                ' commodity, bags, kg per bag, qty, remark, challan. PrintHeader, ItemsToBePrinted
                ' and cNo_SelectedIndexChanged read the rows by these indexes.
                st = "insert into GatePass values(?,?,?,?,?,?,?,?,?)"

                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", pno)
                cmd.Parameters.AddWithValue("?", dat)
                cmd.Parameters.AddWithValue("?", vno)
                cmd.Parameters.AddWithValue("?", commo)
                cmd.Parameters.AddWithValue("?", bag)
                cmd.Parameters.AddWithValue("?", kgb)
                cmd.Parameters.AddWithValue("?", qty)
                cmd.Parameters.AddWithValue("?", remk)
                cmd.Parameters.AddWithValue("?", challan)
                ' Each insert takes effect on its own, so if a later insert fails, the rows
                ' already inserted stay in the table.
                cmd.ExecuteNonQuery()
            Next
            MsgBox(" Successfully Saved Data.")
        Catch ee As Exception
            ' Any exception in this block, including a connection or conversion error, shows this
            ' message with the exception details.
            MsgBox("Challan Already Exist. Improper Data." + Environment.NewLine + ee.ToString())
            Exit Sub
        Finally
            ' Closes the connection that was opened explicitly for the inserts.
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Refreshes the list with distinct numbers, because a pass has one row for each item.
    ''' </summary>
    Private Sub cNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cNo.Click

        st = "select  distinct PassNo from GatePass"
        adp = New OleDbDataAdapter(st, cn)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")
        cNo.Items.Clear()
        For i As Integer = 0 To r - 1
            cNo.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString())
        Next
    End Sub

    ''' <summary>
    ''' Shows every row of the selected pass in the grid and takes the date and vehicle from its
    ''' first row (columns 1 and 2). If the pass has no rows, Rows(0) throws and the Catch reports
    ''' it.
    ''' </summary>
    Private Sub cNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cNo.SelectedIndexChanged
        Try

            st = "select  * from GatePass where PassNo=?"
            adp = New OleDbDataAdapter(st, cn)
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", cNo.Text)
            dsDepo = New DataSet
            dg1.DataSource = dsDepo
            r = adp.Fill(dsDepo, "cha")
            co.Text = r

            dg1.DataSource = dsDepo
            dg1.DataMember = "cha"
            cdat.Text = dsDepo.Tables("cha").Rows(0).Item(1).ToString()
            tno.Text = dsDepo.Tables("cha").Rows(0).Item(2).ToString()
        Catch ee As Exception
            MsgBox(" Selection Error" + ee.ToString())
            Exit Sub
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Builds the memo in its required order; only a confirmed memo is sent to the printer.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        PrintHeader()
        ItemsToBePrinted()
        printFooter()
        If (pFlag = 1) Then
            ' StandardPrintController prints without the default printing-status dialog.
            Dim stdController As PrintController = New StandardPrintController
            PrintDocument1.PrintController = stdController
            Try
                PrintDocument1.Print()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' A second Load handler that fixes the printer by name before anything is printed; both Load
    ''' handlers run.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PrintDocument1.PrinterSettings.PrinterName = "RP3150 STAR(U) 1"
    End Sub
    ''' <summary>
    ''' Centres the title on a 40-character line: "GATE PASS" has 9 characters, (40 - 9) / 2 = 15.5,
    ''' and Math.Round's round-half-to-even gives 16 spaces.
    ''' </summary>
    Public Sub PrintHeader()
        TextToPrint = ""
        ''''''''''''''''Print Header'''''''''''''''''
        Dim NoOfSpaces As Integer
        Dim Spaces As String
        Dim f As String = ""
        NoOfSpaces = f.Length
        st = "GATE PASS"
        NoOfSpaces = st.Length
        Spaces = New [String](" "c, CInt(Math.Round(CDbl((40 - NoOfSpaces)) / 2)))
        TextToPrint = TextToPrint & Spaces & st & Environment.NewLine
        st = "----------------------------------------^--"
        TextToPrint = TextToPrint & st & Environment.NewLine
        st = "GREENFIELD FARM SUPPLIES"
        TextToPrint = TextToPrint & st & Environment.NewLine
        st = "Riverside Market, Eastvale"
        TextToPrint = TextToPrint & st & Environment.NewLine
        st = "----------------------------------------^--"
        TextToPrint = TextToPrint & st & Environment.NewLine

        st = "select  * from GatePass where PassNo=?"
        adp = New OleDbDataAdapter(st, cn)
        adp.SelectCommand.Parameters.AddWithValue("?", cNo.Text)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")
        ' Pass details come from the first row only, since every row of a pass repeats them; Val
        ' turns "0012" into 12.
        If r <> 0 Then
            Dim CblNo As String = Val(ds1.Tables("cha").Rows(0).Item(0).ToString())
            Dim dat As String = ds1.Tables("cha").Rows(0).Item(1).ToString()
            Dim truck As String = ds1.Tables("cha").Rows(0).Item(2).ToString()
            Dim remk As String = ds1.Tables("cha").Rows(0).Item(7).ToString()
            st = "Pass No: " + CblNo + ",    Date: " + dat
            TextToPrint = TextToPrint & st + Environment.NewLine + Environment.NewLine
            st = "Vehicle: " + truck
            TextToPrint = TextToPrint & st + Environment.NewLine
            st = "Remark : " + remk
            TextToPrint = TextToPrint & st + Environment.NewLine
            st = "----------------------------------------^--"
            TextToPrint = TextToPrint & st + Environment.NewLine
        Else
            MsgBox("Id for Print Not Created.")
            Exit Sub
        End If
        forma = "{0,-22} {1,-10} {2,-10}"
        st = String.Format(forma, "Commodity", "Kg./Bag", "Bags")
        TextToPrint = TextToPrint & st & Environment.NewLine
        st = "----------------------------------------^--"
        TextToPrint = TextToPrint & st & Environment.NewLine
    End Sub
    ''' <summary>
    ''' Appends one numbered line per item of the pass, each followed by a blank line, and sets
    ''' count and totamt for the footer.
    ''' </summary>
    Public Sub ItemsToBePrinted()
        count = 0
        totamt = 0
        Try

            st = "select  * from GatePass where PassNo=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", cNo.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")

            Dim commo, bags, kpb, qty As String
            Dim g As Double = 0
            Dim v As Double = 0.0
            ' g sums quantities (column 6) and v sums bags (column 4); v becomes the footer's
            ' Total Bags.
            For i As Integer = 0 To r - 1
                g = g + CDbl(ds1.Tables("cha").Rows(i).Item(6).ToString())
                v = v + CDbl(ds1.Tables("cha").Rows(i).Item(4).ToString())
                commo = ds1.Tables("cha").Rows(i).Item(3).ToString().Trim()
                bags = ds1.Tables("cha").Rows(i).Item(4).ToString().Trim()
                kpb = ds1.Tables("cha").Rows(i).Item(5).ToString().Trim()
                qty = ds1.Tables("cha").Rows(i).Item(6).ToString().Trim()
                qty = Format((Val(qty)), "0.00") + " Qtl."
                bags = bags + " Bags"
                kpb = kpb + " Kg."
                ' Names shorter than 9 characters get a tab before the kg value, so it lines up
                ' further right. The first two branches build the same text. Example: "Rice" (4
                ' characters) gets the tab.
                If commo.Length() >= 14 Then
                    st = (i + 1) & ") " & commo & ", " & kpb & ", " & bags
                ElseIf commo.Length() >= 9 Then
                    st = (i + 1) & ") " & commo & ", " & kpb & ", " & bags
                Else
                    st = (i + 1) & ") " & commo & ", " & vbTab & kpb & ", " & bags
                End If
                TextToPrint = TextToPrint & st + Environment.NewLine + Environment.NewLine
            Next
            count = r
            ' Format returns text such as "37", which is converted back to a Double when assigned.
            totamt = Format(v, "0")

        Catch ee As Exception
            MsgBox(ee.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Appends the totals and signature line, then shows the whole memo for confirmation and
    ''' records the answer in pFlag.
    ''' </summary>
    Public Sub printFooter()
        Dim f As Integer = 0
        Dim g As String = ""
        Dim Spaces As String

        st = "----------------------------------------^--"
        TextToPrint = TextToPrint & st & Environment.NewLine
        st = "No.of Items=" & count & ",  Total Bags=" & Format(totamt, "0")
        TextToPrint = TextToPrint & st & Environment.NewLine
        st = "----------------------------------------^--"
        TextToPrint = TextToPrint & st & Environment.NewLine + Environment.NewLine + Environment.NewLine
        Spaces = "Signature"
        ' PadRight(35) widens "Signature" to 35 characters, so "Manager" starts at column 36 on
        ' the same line.
        st = Spaces.PadRight(35)
        TextToPrint = TextToPrint & st
        Spaces = "Manager"
        st = Spaces.PadRight(35)
        TextToPrint = TextToPrint & st & Environment.NewLine

        If MessageBox.Show(TextToPrint + Environment.NewLine + " Confirm Print Memo?", "Print", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
            pFlag = 0
        Else
            pFlag = 1
        End If
    End Sub

    ''' <summary>
    ''' Each call draws as much of TextToPrint as fits, starting at m_nPrintingIndex, moves the
    ''' index past what was drawn, and requests another page while text remains.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
            Dim printFont As New Font("Courier New", 8, FontStyle.Bold)
            Dim tbY As Integer
            Dim tbH As Integer
            Dim tbW As Integer
            Dim tbX As Integer

            With PrintDocument1.DefaultPageSettings
                ' Printable height is paper height minus the top and bottom margins, e.g. 1100 -
                ' 100 - 100 = 900 hundredths of an inch.
                tbY = .PaperSize.Height - .Margins.Top - .Margins.Bottom
                tbH = .PaperSize.Height - .Margins.Top - .Margins.Bottom
                tbW = .PaperSize.Width - .Margins.Left - .Margins.Right
                tbX = .Margins.Left
            End With

            Dim CharsPerPage As Integer = CInt(Math.Round(tbY / 1))

            'build a rectangle to draw the text in 
            Dim rectPrintingArea As New Rectangle(tbX, tbX, tbW, tbY)

            ' Measure the number of characters that can be printed in the rectangle 
            Dim fmt As New StringFormat(StringFormatFlags.LineLimit)
            Dim charsFitted As Integer
            Dim linesFilled As Integer

            ' LineLimit makes MeasureString count only whole lines that fit, so charsFitted ends
            ' at the last complete line. Mid is 1-based, hence the +1, while Substring below is
            ' 0-based.
            e.Graphics.MeasureString(Mid(TextToPrint, m_nPrintingIndex + 1), _
            printFont, New SizeF(tbW, tbY), fmt, _
            charsFitted, linesFilled)

            ' Print as many characters will fit in the rectangle

            e.Graphics.DrawString(TextToPrint.Substring(m_nPrintingIndex, charsFitted), _
            printFont, _
            Brushes.Black, rectPrintingArea, fmt)
            printFont.Dispose()
            fmt.Dispose()

            ' Move the start index of our string, so the next pass of this  
            ' method will start printing where we left off. 

            m_nPrintingIndex += charsFitted


            ' If there is more text available, then set the HasMorePages  
            ' flag to true..which will cause this code to be called again. 

            If m_nPrintingIndex < TextToPrint.Length Then

                e.HasMorePages = True

            Else
                e.HasMorePages = False

                ' Reset the character pointer to 0, for the next printing event. 

                m_nPrintingIndex = 0

            End If

        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' 0-based position in TextToPrint of the next character to print; it keeps its value between
    ''' PrintPage calls and is reset to 0 after the last page.
    ''' </summary>
    Private m_nPrintingIndex As Integer
End Class
