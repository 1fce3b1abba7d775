' Builds a profit and loss statement in the PLpint table, shows it in dg1, and can export dg1 to
' an Excel workbook. disp_Click empties the working tables, inserts one PLToByMaster row with PLid
' 1, then runs a chain of helpers. openExp, purExp, truckExp, saleIncome, PurRetIncome and
' closeIncome each compute one amount and write a caption and amount into their own to/by column
' pair with an UPDATE that has no WHERE clause, so they fill that single row. Those helpers read
' two ODBC sources (quavivia and RationAddi) and the ledger tables through cn, and they share the
' fields st, cmd, adp, r and ds1, so they must run one after another. After the chain, master and
' item rows are joined into PLpint, stamped with the period and loaded into the grid.
Imports Microsoft.Office.Interop
Imports System.IO
Partial Public Class BSdisplay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Releases one COM reference held by the caller; any error from the release is swallowed.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            ' Runs in Finally, so a collection is forced whether or not ReleaseComObject threw.
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Copies dg1 into a new workbook, saves it as report.xls, shuts Excel down, then opens the
    ''' saved file in a separate Excel process.
    ''' </summary>
    Private Sub exp_excel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exp_excel.Click
        Dim m_xls As Excel.Application
        Dim m_xlsNot As Excel.Workbook = Nothing
        Dim m_xlsSheet As Excel.Worksheet = Nothing

        Dim i As Integer
        Dim j As Integer
        Dim MissingValue As Object
        MissingValue = Reflection.Missing.Value
        ' GetFullPath resolves the bare file name against the process's current directory, so the
        ' output location follows that directory.
        Dim reportPath As String = System.IO.Path.GetFullPath("report.xls")
        ' Created before the Try, so m_xls is never Nothing when the Finally block calls Quit on
        ' it.
        m_xls = New Excel.ApplicationClass
        Try
            m_xlsNot = m_xls.Workbooks.Add(MissingValue) ' <-- Generates 1 sheet
            m_xlsSheet = m_xlsNot.Sheets.Item("sheet1")

            For i = 0 To dg1.ColumnCount - 1
                ' Excel cells are 1-based, so grid column i goes to sheet column i + 1 and row 1
                ' holds the headers.
                m_xlsSheet.Cells(1, i + 1) = dg1.Columns(i).HeaderText
            Next
            ' Stops one row short of RowCount, so the last grid row is left out; data starts on
            ' sheet row 2, e.g. grid cell (j=0, i=0) lands in Cells(2, 1).
            For i = 0 To dg1.RowCount - 2
                For j = 0 To dg1.ColumnCount - 1
                    m_xlsSheet.Cells(i + 2, j + 1) = dg1(j, i).Value.ToString
                Next
            Next

            m_xlsSheet.SaveAs(reportPath)
        Finally
            ' The workbook is closed without saving because SaveAs has already written the file;
            ' the check covers a failure inside Workbooks.Add.
            If m_xlsNot IsNot Nothing Then m_xlsNot.Close(False) 'Close the Workbook.

            m_xls.Quit() ' Close Excel.
            releaseObject(m_xls)
            releaseObject((m_xlsNot))
            releaseObject((m_xlsSheet))
        End Try
        ' These two steps run only when the Try finished without an exception; otherwise the
        ' Finally cleanup runs and the exception leaves the handler.
        MsgBox("You can find the file " & reportPath)
        System.Diagnostics.Process.Start("excel.Exe", """" & reportPath & """")
    End Sub

    ''' <summary>
    ''' Rebuilds the whole statement on each click, so earlier contents of PLpint, PLToByMaster and
    ''' PLToByItem are discarded first.
    ''' </summary>
    Private Sub disp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles disp.Click
        ' The doubled ampersand displays as a single ampersand in controls that treat & as a
        ' mnemonic prefix.
        ti.Text = "Profit && Loss Account for the Year Ended on " & dp2.Text
        Try
            Try
                If (cn.State = ConnectionState.Closed) Then
                    Call cn.Open()
                End If
                ' Each delete has its own empty Catch, so a failure on one table does not stop the
                ' other deletes or the insert.
                Try
                    st = "delete from  PLpint"
                    cmd = New OleDb.OleDbCommand(st, cn)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                End Try
                Try
                    st = "delete from  PLToByMaster"
                    cmd = New OleDb.OleDbCommand(st, cn)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                End Try
                Try
                    st = "delete from  PLToByItem"
                    cmd = New OleDb.OleDbCommand(st, cn)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                End Try

                ' This single row with PLid 1 is the target of every unfiltered UPDATE in the
                ' helpers; if this insert fails, the error is swallowed and those updates change
                ' no rows.
                st = "insert into PLToByMaster(PLid) values(1)"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()

            Catch ex As Exception
            Finally
                cn.Close()
            End Try

            ' Each helper closes cn in its own Finally and reopens it when needed, so the order
            ' here only decides the order of the writes.
            Call openExp()
            Call purExp()
            Call truckExp()
            Call saleIncome()
            Call PurRetIncome()
            Call closeIncome()
            Call otherDirExpIncome()
            Call Indirect()
            Try
                If (cn.State = ConnectionState.Closed) Then
                    Call cn.Open()
                End If
                ' Pairs the single master row with every PLToByItem row sharing its PLid; with no
                ' item rows, PLpint stays empty.
                st = "insert into PLpint SELECT m.*,i.toLeg,i.toLegamt,i.ByLeg,i.ByLegamt from PLToByMaster m, PLToByItem i where m.PLid=i.PLid "
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()

                st = "update PLpint set Period=?"
                cmd = New OleDb.OleDbCommand(st, cn)
                ' The period text is built from both date pickers, e.g. "A To B", and written to
                ' every PLpint row.
                cmd.Parameters.AddWithValue("?", dp1.Text & " To " & dp2.Text)
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.ToString)
            Finally
                cn.Close()
            End Try

            Dim da As New DataSet
            st = "select * from PLpint"
            stPrint = st
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ' r receives the number of rows loaded, and that count is displayed in co.
            r = adp.Fill(da, "INV")
            co.Text = r
            dg1.DataSource = da
            dg1.DataMember = "INV"
            [Type] = "PL"
            Dim t As New RepotPRINT
            t.Show()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

#Region "Open Expense"
    ''' <summary>
    ''' Writes the opening stock value, Rate*OpeningQty summed over Commo in both the quavivia and
    ''' RationAddi sources. For example, rows 10*5 and 2*3 give 56.
    ''' </summary>
    Sub openExp()
        Try
            Dim odbcd3 As Odbc.OdbcDataAdapter
            Dim odbcd4 As Odbc.OdbcDataAdapter
            Dim Connect3 As Odbc.OdbcConnection
            Dim Connect4 As Odbc.OdbcConnection
            Dim ds27 As DataSet
            Dim ds28 As DataSet
            Dim i1, i2 As Integer
            Dim st2, st3 As String
            Dim total As Double
            Dim t4, t5 As Integer

            st3 = "Dsn=quavivia"
            Connect4 = New Odbc.OdbcConnection(st3)
            odbcd4 = New Odbc.OdbcDataAdapter


            st3 = "select Rate*OpeningQty from Commo"
            odbcd4 = New Odbc.OdbcDataAdapter(st3, Connect4)
            ds28 = New DataSet
            ' Fill opens and closes the ODBC connection itself, so Connect4 is never opened
            ' explicitly.
            i2 = odbcd4.Fill(ds28, "cha")

            total = 0
            For t4 = 0 To i2 - 1
                total += Val(ds28.Tables("cha").Rows(t4).Item(0).ToString)
            Next

            st2 = "Dsn=RationAddi"
            Connect3 = New Odbc.OdbcConnection(st2)
            odbcd3 = New Odbc.OdbcDataAdapter


            st2 = "select Rate*OpeningQty from Commo"
            odbcd3 = New Odbc.OdbcDataAdapter(st2, Connect3)
            ds27 = New DataSet
            i1 = odbcd3.Fill(ds27, "cha")

            For t5 = 0 To i1 - 1
                total += Val(ds27.Tables("cha").Rows(t5).Item(0).ToString)
            Next


            If (cn.State = ConnectionState.Closed) Then
                Call cn.Open()
            End If

            ' total is appended to the SQL text as a number rather than passed as a parameter.
            st = "update PLToByMaster set to1='Opening Stock',to1amt=" & total
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            ' cn is closed even when an ODBC query fails; in that case the message box shows and
            ' to1amt is left unchanged.
            cn.Close()
        End Try

    End Sub
#End Region

#Region "saleIncome"
    ''' <summary>
    ''' Sums Rate*Qty over every MemoItem row in both ODBC sources and writes it as Sales; rows 10*2
    ''' and 5*4 give 40.
    ''' </summary>
    Sub saleIncome()
        Try
            Dim odbcd3 As Odbc.OdbcDataAdapter
            Dim odbcd4 As Odbc.OdbcDataAdapter
            Dim Connect3 As Odbc.OdbcConnection
            Dim Connect4 As Odbc.OdbcConnection
            Dim ds27 As DataSet
            Dim ds28 As DataSet
            Dim i1, i2 As Integer
            Dim st2, st3 As String
            Dim total As Double
            Dim t4, t5 As Integer

            st3 = "Dsn=quavivia"
            Connect4 = New Odbc.OdbcConnection(st3)
            odbcd4 = New Odbc.OdbcDataAdapter


            st3 = "select Rate*Qty from MemoItem"
            odbcd4 = New Odbc.OdbcDataAdapter(st3, Connect4)
            ds28 = New DataSet
            i2 = odbcd4.Fill(ds28, "cha")



            total = 0
            For t4 = 0 To i2 - 1
                total += Val(ds28.Tables("cha").Rows(t4).Item(0).ToString)
            Next

            st2 = "Dsn=RationAddi"
            Connect3 = New Odbc.OdbcConnection(st2)
            odbcd3 = New Odbc.OdbcDataAdapter


            st2 = "select Rate*Qty from MemoItem"
            odbcd3 = New Odbc.OdbcDataAdapter(st2, Connect3)
            ds27 = New DataSet
            i1 = odbcd3.Fill(ds27, "cha")

            For t5 = 0 To i1 - 1
                total += Val(ds27.Tables("cha").Rows(t5).Item(0).ToString)
            Next


            If (cn.State = ConnectionState.Closed) Then
                Call cn.Open()
            End If

            ' Fills the by1 pair of the PLToByMaster row.
            st = "update PLToByMaster set by1='Sales',by1amt=" & total
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try

    End Sub

#End Region

#Region "Pur Return"

    ''' <summary>
    ''' Takes the Debit total of the Purchase ledger table and writes it as to2.
    ''' </summary>
    Sub purExp()
        Dim totalAmt As Double = 0
        Try
            Dim ty As Integer
            Try
                ty = LedgerId("Purchase")
                ' Each ledger has its own table named L plus its id, e.g. id 7 reads L7; an
                ' unknown ledger gives id 0 and table L0.
                st = "select sum(Debit) from L" & ty
                adp = New OleDb.OleDbDataAdapter(st, cn)
                ds1 = New DataSet
                r = adp.Fill(ds1, "cha")
                ' SUM over no rows returns a single null row whose text is empty, so this check
                ' keeps totalAmt at 0.
                If ds1.Tables("cha").Rows(0).Item(0).ToString <> "" Then
                    totalAmt += Val(ds1.Tables("cha").Rows(0).Item(0).ToString)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try


            If (cn.State = ConnectionState.Closed) Then
                Call cn.Open()
            End If

            st = "update PLToByMaster set to2='Purchase',to2amt=" & totalAmt
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Returns the first column of the first Ledger row whose Lname matches, or 0 when nothing
    ''' matches.
    ''' </summary>
    Function LedgerId(ByVal ln As String) As Integer
        Try
            st = "select * from Ledger  where Lname=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ' OleDb parameters are positional, so the "?" name is only a label; a Nothing argument
            ' is sent as an empty string.
            adp.SelectCommand.Parameters.AddWithValue("?", If(ln, ""))
            Dim da As New DataSet
            r = adp.Fill(da, "cha")
            If (r <> 0) Then
                LedgerId = Val(da.Tables("cha").Rows(0).Item(0).ToString)
            Else
                LedgerId = 0
            End If
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
            ' Jumps past any assignment, so the function returns the Integer default of 0 after an
            ' error.
            GoTo a1
        End Try
a1:    End Function

    ' Mirrors purExp for the Purchase Return ledger, summing its credit column into the by2 pair.
    Sub PurRetIncome()
        Dim totalAmt As Double = 0
        Try
            Dim ty As Integer
            Try
                ty = LedgerId("Purchase Return")
                st = "select sum(credit) from L" & ty
                adp = New OleDb.OleDbDataAdapter(st, cn)
                ds1 = New DataSet
                r = adp.Fill(ds1, "cha")
                If ds1.Tables("cha").Rows(0).Item(0).ToString <> "" Then
                    totalAmt += Val(ds1.Tables("cha").Rows(0).Item(0).ToString)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try


            If (cn.State = ConnectionState.Closed) Then
                Call cn.Open()
            End If

            st = "update PLToByMaster set by2='Purchase Return',by2amt=" & totalAmt
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try

    End Sub
#End Region

#Region "Freight,Loading,Unloading"

    ''' <summary>
    ''' Adds freight, loading and unloading charges from two queries in each ODBC source and writes
    ''' the sum as Carriage Inward.
    ''' </summary>
    Sub truckExp()
        Try
            Dim odbcd3 As Odbc.OdbcDataAdapter
            Dim odbcd4 As Odbc.OdbcDataAdapter
            Dim Connect3 As Odbc.OdbcConnection
            Dim Connect4 As Odbc.OdbcConnection
            Dim ds27 As DataSet
            Dim ds28 As DataSet
            Dim i1, i2 As Integer
            Dim st2, st3 As String
            Dim total As Double
            total = 0


            st3 = "Dsn=quavivia"
            Connect4 = New Odbc.OdbcConnection(st3)
            odbcd4 = New Odbc.OdbcDataAdapter


            ds28 = New DataSet
            ' Each of the four queries sits in its own Try with an empty Catch, so a source or
            ' table that fails contributes 0 instead of stopping the others.
            Try
                ' Charges are quantity times the sum of the three rates; a lift of 100 at rates 2,
                ' 1 and 1 adds 400.
                st3 = "select sum(QtyLifted*FreightRate + QtyLifted*LoadingRate + QtyLifted*UnloadingRate) from DoQtyLifted di, DoMaster dm, RateGodown where dm.Godown=RateGodown.Godown AND di.DOno=dm.dono"
                odbcd4 = New Odbc.OdbcDataAdapter(st3, Connect4)
                i2 = odbcd4.Fill(ds28, "cha")


                If (ds28.Tables("cha").Rows(0).Item(0).ToString <> "") Then
                    total += Val(ds28.Tables("cha").Rows(0).Item(0).ToString)
                End If

            Catch ex As Exception
            End Try

            Try
                ' Delivered memo quantities are costed the same way, using the dealer's rates
                ' through RateDealer.
                st3 = "select sum(mi.Qty*FreightRate + mi.Qty*LoadingRate + mi.Qty*UnloadingRate) from MemoItem mi, MemoMaster mm, RateDealer rd, dealer dd where mm.DealerCode=rd.DealerCode AND  mi.MemoNo=mm.MemoNo and mm.DealerCode=dd.DealerCode"
                odbcd4 = New Odbc.OdbcDataAdapter(st3, Connect4)
                ds28 = New DataSet
                i2 = odbcd4.Fill(ds28, "cha")


                If (ds28.Tables("cha").Rows(0).Item(0).ToString <> "") Then
                    total += Val(ds28.Tables("cha").Rows(0).Item(0).ToString)
                End If

            Catch ex As Exception
            End Try


            st2 = "Dsn=RationAddi"
            Connect3 = New Odbc.OdbcConnection(st2)
            odbcd3 = New Odbc.OdbcDataAdapter

            st2 = "select sum(QtyLifted*FreightRate + QtyLifted*LoadingRate + QtyLifted*UnloadingRate) from DoQtyLifted di, DoMaster dm, RateGodown where dm.Godown=RateGodown.Godown AND di.DOno=dm.dono"
            odbcd3 = New Odbc.OdbcDataAdapter(st2, Connect3)
            ds27 = New DataSet
            Try
                i1 = odbcd3.Fill(ds27, "cha")
                If (ds27.Tables("cha").Rows(0).Item(0).ToString <> "") Then
                    total += Val(ds27.Tables("cha").Rows(0).Item(0).ToString)
                End If
            Catch ex As Exception

            End Try

            st3 = "select sum(mi.Qty*FreightRate + mi.Qty*LoadingRate + mi.Qty*UnloadingRate) from MemoItem mi, MemoMaster mm, RateDealer rd, dealer dd where mm.DealerCode=rd.DealerCode AND  mi.MemoNo=mm.MemoNo and mm.DealerCode=dd.DealerCode"
            ' Connect3 is used here, so this fourth query reads the RationAddi source even though
            ' it goes through odbcd4 and ds28.
            odbcd4 = New Odbc.OdbcDataAdapter(st3, Connect3)
            ds28 = New DataSet
            Try
                i2 = odbcd4.Fill(ds28, "cha")
                If (ds28.Tables("cha").Rows(0).Item(0).ToString <> "") Then
                    total += Val(ds28.Tables("cha").Rows(0).Item(0).ToString)
                End If
            Catch ex As Exception

            End Try
            If (cn.State = ConnectionState.Closed) Then
                Call cn.Open()
            End If


            ' Fills the to3 pair of the PLToByMaster row.
            st = "update PLToByMaster set to3='Carriage Inward',to3amt=" & total
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
#End Region

#Region "Closing Income"
    ''' <summary>
    ''' Values closing stock as Closing times Rate per commodity in both ODBC sources and writes it
    ''' as Closing Stock; Closing 20 at Rate 5 adds 100.
    ''' </summary>
    Sub closeIncome()
        Try

            Dim odbcd3 As Odbc.OdbcDataAdapter
            Dim odbcd4 As Odbc.OdbcDataAdapter
            Dim Connect3 As Odbc.OdbcConnection
            Dim Connect4 As Odbc.OdbcConnection
            Dim ds27 As DataSet
            Dim ds28 As DataSet
            Dim i1, i2 As Integer
            Dim st2, st3 As String
            Dim total As Double
            total = 0

            st3 = "Dsn=quavivia"
            Connect4 = New Odbc.OdbcConnection(st3)
            odbcd4 = New Odbc.OdbcDataAdapter


            ' The join keeps only commodities present in both Commo and CommoStockTemp.
            st3 = "select sum(Closing*Rate) from Commo m, CommoStockTemp i where m.commodity=i.commodity"
            odbcd4 = New Odbc.OdbcDataAdapter(st3, Connect4)
            ds28 = New DataSet
            ' Unlike truckExp, no inner Try guards these queries, so a failure here skips the
            ' second source and the update and goes straight to the message box.
            i2 = odbcd4.Fill(ds28, "cha")

            If (ds28.Tables("cha").Rows(0).Item(0).ToString <> "") Then
                total += Val(ds28.Tables("cha").Rows(0).Item(0).ToString)
            End If

            st2 = "Dsn=RationAddi"
            Connect3 = New Odbc.OdbcConnection(st2)
            odbcd3 = New Odbc.OdbcDataAdapter

            st2 = "select sum(Closing*Rate) from Commo m, CommoStockTemp i where m.commodity=i.commodity"
            odbcd3 = New Odbc.OdbcDataAdapter(st2, Connect3)
            ds27 = New DataSet
            i1 = odbcd3.Fill(ds27, "cha")

            If (ds27.Tables("cha").Rows(0).Item(0).ToString <> "") Then
                total += Val(ds27.Tables("cha").Rows(0).Item(0).ToString)
            End If


            If (cn.State = ConnectionState.Closed) Then
                Call cn.Open()
            End If


            ' Fills the by3 pair of the PLToByMaster row.
            st = "update PLToByMaster set by3='Closing Stock',by3amt=" & total
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
#End Region

End Class
