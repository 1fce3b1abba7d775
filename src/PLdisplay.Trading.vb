' Fills the single trading-account record in PLToByMaster and exports the grid dg1 to a
' spreadsheet. Opening stock, sales, purchases, purchase returns, carriage inward and closing
' stock each come from one routine. The routines that read the two ODBC data sources, quavivia and
' RationAddi, add both sources' figures into one total. The purchase routines instead read a
' ledger table through the form-level OLE DB connection cn. Each routine writes a label and amount
' with an UPDATE that has no WHERE clause, so every row of PLToByMaster gets it; they share cn, st
' and cmd, and each closes cn in its Finally block, so any caller order works.
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports Microsoft.Office.Interop
Imports System.Data
Partial Public Class PLdisplay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Releases one COM reference and forces a collection so the spreadsheet process can exit;
    ''' setting obj to Nothing only clears this ByVal parameter, not the caller's variable, and any
    ''' release error is swallowed.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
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
    ''' Writes dg1's headers into row 1 and its cells from row 2 onward, saves the workbook beside
    ''' the working directory as report.xls, then reopens it in the spreadsheet program for the
    ''' user.
    ''' </summary>
    Private Sub exp_excel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exp_excel.Click

        Dim i As Integer
        Dim j As Integer
        Dim misvalue As Object = System.Reflection.Missing.Value
        Dim ExcelApplication As New Excel.ApplicationClass
        Dim ExcelWorkBook As Excel.Workbook = Nothing
        Dim ExcelWorksheet As Excel.Worksheet = Nothing
        Dim reportPath As String = System.IO.Path.GetFullPath("report.xls")
        Try
            ExcelWorkBook = ExcelApplication.Workbooks.Add(misvalue)
            ' Spreadsheet cells are 1-based while grid indexes are 0-based, hence the +1 offsets
            ' below: grid column 0, row 0 lands in cell (2, 1) under its header in (1, 1).
            ExcelWorksheet = ExcelWorkBook.Sheets("sheet1")

            For i = 0 To dg1.ColumnCount - 1
                ExcelWorksheet.Cells(1, i + 1) = dg1.Columns(i).HeaderText

            Next

            ' Stops at RowCount - 2, so the grid's last row is never exported.
            For i = 0 To dg1.RowCount - 2
                For j = 0 To dg1.ColumnCount - 1
                    ExcelWorksheet.Cells(i + 2, j + 1) = dg1(j, i).Value.ToString()
                Next
            Next

            ' Process.Start below opens the same full path, so the file is found wherever the
            ' spreadsheet program keeps its own folder.
            ExcelWorksheet.SaveAs(reportPath)
        Finally
            ' The Finally block runs even when filling or saving throws; the workbook is closed
            ' without saving again because SaveAs has already written it, then the application
            ' quits and all three COM references are released.
            If ExcelWorkBook IsNot Nothing Then ExcelWorkBook.Close(False)
            ExcelApplication.Quit()
            releaseObject(ExcelApplication)
            releaseObject(ExcelWorkBook)
            releaseObject(ExcelWorksheet)
        End Try
        MsgBox("You can find the file " & reportPath)
        ' The path is wrapped in quotes so a folder name containing spaces reaches the program as
        ' a single argument.
        Process.Start("excel.Exe", """" & reportPath & """")
    End Sub

    ''' <summary>
    ''' Computes opening stock as the sum of Rate*OpeningQty over every Commo row in both data
    ''' sources and stores it as the first debit entry (to1).
    ''' </summary>
    Sub openExp()
        Try
            Dim combaE As OdbcConnection
            Dim combTE As OdbcDataAdapter
            Dim combds1 As DataSet
            Dim saleCh As Integer
            Dim ir As Integer

            Dim combe As OdbcConnection
            Dim combT As OdbcDataAdapter
            Dim combds As DataSet
            Dim combR As Integer
            Dim combst As String
            Dim combstr As String
            Dim combC As Double
            Dim ic As Integer

            combstr = "Dsn=quavivia"

            combe = New OdbcConnection(combstr)
            combT = New OdbcDataAdapter

            combstr = "select Rate*OpeningQty from Commo"
            combT = New OdbcDataAdapter(combstr, combe)
            combds = New DataSet

            ' Fill opens and closes the ODBC connection itself; its return value is the row count
            ' that bounds the loop.
            combR = combT.Fill(combds, "cha")
            combC = 0
            For ic = 0 To combR - 1
                ' Val reads the leading number of each product, so a row of 5 and 20 contributes
                ' 100, and a NULL product, whose text is empty, adds 0.
                combC = combC + Val(combds.Tables("cha").Rows(ic).Item(0).ToString)
            Next

            combst = "Dsn=RationAddi"
            combaE = New OdbcConnection(combst)
            combTE = New OdbcDataAdapter
            combst = "select Rate*OpeningQty from Commo"
            combTE = New OdbcDataAdapter(combst, combaE)
            combds1 = New DataSet
            saleCh = combTE.Fill(combds1, "cha")
            For ir = 0 To saleCh - 1
                combC = combC + Val(combds1.Tables("cha").Rows(ir).Item(0).ToString)
            Next
            ' cn is opened only when closed, because each routine here closes it in its Finally
            ' and the next one must reopen it.
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            st = "update PLToByMaster set to1='Opening Stock',to1amt=" & combC
            cmd = New System.Data.OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same two-source pattern as openExp, but summing Rate*Qty over MemoItem and storing the total
    ''' as the first credit entry (by1, Sales).
    ''' </summary>
    Sub saleIncome()
        Try
            Dim saleAE As OdbcConnection
            Dim saleTE As OdbcDataAdapter
            Dim saleds1 As DataSet
            Dim saleCh As Integer
            Dim ir As Integer

            Dim saleR As Integer

            Dim saleds As DataSet
            Dim saleCr As Double
            Dim i As Integer

            Dim salee As OdbcConnection
            Dim saleT As OdbcDataAdapter
            Dim saleStr As String
            Dim saleSt As String


            saleStr = "Dsn=quavivia"

            salee = New OdbcConnection(saleStr)
            saleT = New OdbcDataAdapter

            saleStr = "select Rate*Qty from MemoItem"

            saleT = New OdbcDataAdapter(saleStr, salee)
            saleds = New DataSet

            saleR = saleT.Fill(saleds, "cha")
            saleCr = 0
            For i = 0 To saleR - 1
                saleCr = saleCr + Val(saleds.Tables("cha").Rows(i).Item(0).ToString)
            Next


            saleSt = "Dsn=RationAddi"
            saleAE = New OdbcConnection(saleSt)
            saleTE = New OdbcDataAdapter
            saleSt = "select Rate*Qty from MemoItem"
            saleTE = New OdbcDataAdapter(saleSt, saleAE)
            saleds1 = New DataSet
            saleCh = saleTE.Fill(saleds1, "cha")
            For ir = 0 To saleCh - 1
                saleCr = saleCr + Val(saleds1.Tables("cha").Rows(ir).Item(0).ToString)
            Next
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            st = "update PLToByMaster set by1='Sales',by1amt=" & saleCr
            cmd = New System.Data.OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Reads the total debit of the ledger named Purchase and stores it as the second debit entry
    ''' (to2).
    ''' </summary>
    Sub purExp()
        Dim prc As Double = 0
        Try
            Dim ln As Integer
            ' The inner Try lets a failed ledger lookup or query still reach the UPDATE, so
            ' Purchase is written with 0 rather than left unchanged.
            Try
                ln = LedgerId("Purchase")
                ' Each ledger has its own table named L plus its id; an id of 7 gives "select
                ' sum(Debit) from L7".
                st = "select sum(Debit) from L" & ln
                adp = New OleDbDataAdapter(st, cn)
                ds1 = New DataSet
                r = adp.Fill(ds1, "cha")
                ' SUM over no rows returns NULL, whose text is empty, so prc stays 0 in that case.
                If ds1.Tables("cha").Rows(0).Item(0).ToString <> "" Then
                    prc = prc + Val(ds1.Tables("cha").Rows(0).Item(0).ToString)
                End If

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            st = "update PLToByMaster set to2='Purchase',to2amt=" & prc
            cmd = New System.Data.OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the first column of the first Ledger row whose Lname matches, read as a number; it
    ''' gives 0 when no row matches, and also 0, after showing a message, when the query throws.
    ''' </summary>
    Function LedgerId(ByVal ln As String) As Integer
        Try
            st = "select * from Ledger  where Lname=?"

            adp = New OleDbDataAdapter(st, cn)
            ' The name is passed as a positional OLE DB parameter rather than concatenated; a
            ' Nothing name is sent as an empty string.
            adp.SelectCommand.Parameters.AddWithValue("@Lname", If(ln, ""))
            Dim ds As New DataSet

            r = adp.Fill(ds, "cha")
            If r <> 0 Then
                Return Val(ds.Tables("cha").Rows(0).Item(0).ToString)
            Else
                Return 0
            End If

        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Mirror of purExp for the Purchase Return ledger: sums its credit column and stores it as the
    ''' second credit entry (by2).
    ''' </summary>
    Sub PurRetIncome()
        Dim prc As Double = 0
        Try
            Dim ln As Integer
            Try
                ln = LedgerId("Purchase Return")
                st = "select sum(credit) from L" & ln
                adp = New OleDbDataAdapter(st, cn)
                ds1 = New DataSet
                r = adp.Fill(ds1, "cha")
                If ds1.Tables("cha").Rows(0).Item(0).ToString <> "" Then
                    prc = prc + Val(ds1.Tables("cha").Rows(0).Item(0).ToString)
                End If

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            st = "update PLToByMaster set by2='Purchase Return',by2amt=" & prc
            cmd = New System.Data.OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Totals carriage inward as quantity times the sum of freight, loading and unloading rates,
    ''' from lifted delivery orders and from memo items, in both data sources, into the third debit
    ''' entry (to3).
    ''' </summary>
    Sub truckExp()
        Try

            Dim combaE As OdbcConnection
            Dim combTE As OdbcDataAdapter
            Dim combds1 As DataSet
            Dim saleCh As Integer

            Dim combe As OdbcConnection
            Dim combT As OdbcDataAdapter
            Dim combds As DataSet
            Dim combR As Integer
            Dim combstr As String
            Dim combst As String
            Dim combC As Double


            combC = 0
            combstr = "Dsn=quavivia"
            combe = New OdbcConnection(combstr)
            combT = New OdbcDataAdapter
            combds = New DataSet

            ' Each of the four sums has its own Try, so a failing source or query is reported and
            ' skipped while the remaining sums still count toward the total.
            Try
                ' Joins each lifted quantity to its order's godown rates; 10 units at rates 2, 1
                ' and 1 add 40.
                combstr = "select sum(QtyLifted*FreightRate + QtyLifted*LoadingRate + QtyLifted*UnloadingRate) from DoQtyLifted di, DoMaster dm, RateGodown where dm.Godown=RateGodown.Godown AND di.DOno=dm.dono"
                combT = New OdbcDataAdapter(combstr, combe)
                combR = combT.Fill(combds, "cha")
                If combds.Tables("cha").Rows(0).Item(0).ToString <> "" Then
                    combC = combC + Val(combds.Tables("cha").Rows(0).Item(0).ToString)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

            Try
                ' Memo quantities are priced with the rates of the memo's dealer, and the join to
                ' dealer keeps only memos whose dealer code exists there.
                combstr = "select sum(mi.Qty*FreightRate + mi.Qty*LoadingRate + mi.Qty*UnloadingRate) from MemoItem mi, MemoMaster mm, RateDealer rd, dealer dd where mm.DealerCode=rd.DealerCode AND  mi.MemoNo=mm.MemoNo and mm.DealerCode=dd.DealerCode"
                combT = New OdbcDataAdapter(combstr, combe)
                combds = New DataSet
                combR = combT.Fill(combds, "cha")
                If combds.Tables("cha").Rows(0).Item(0).ToString <> "" Then
                    combC = combC + Val(combds.Tables("cha").Rows(0).Item(0).ToString)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

            combst = "Dsn=RationAddi"
            combaE = New OdbcConnection(combst)
            combTE = New OdbcDataAdapter
            combst = "select sum(QtyLifted*FreightRate + QtyLifted*LoadingRate + QtyLifted*UnloadingRate) from DoQtyLifted di, DoMaster dm, RateGodown where dm.Godown=RateGodown.Godown AND di.DOno=dm.dono"
            combTE = New OdbcDataAdapter(combst, combaE)
            combds1 = New DataSet
            Try
                saleCh = combTE.Fill(combds1, "cha")
                If combds1.Tables("cha").Rows(0).Item(0).ToString <> "" Then
                    combC = combC + Val(combds1.Tables("cha").Rows(0).Item(0).ToString)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

            combstr = "select sum(mi.Qty*FreightRate + mi.Qty*LoadingRate + mi.Qty*UnloadingRate) from MemoItem mi, MemoMaster mm, RateDealer rd, dealer dd where mm.DealerCode=rd.DealerCode AND  mi.MemoNo=mm.MemoNo and mm.DealerCode=dd.DealerCode"
            ' Reuses combT, now bound to the RationAddi connection, to run the memo-item sum
            ' against the second source.
            combT = New OdbcDataAdapter(combstr, combaE)
            combds = New DataSet
            Try
                combR = combT.Fill(combds, "cha")
                If combds.Tables("cha").Rows(0).Item(0).ToString <> "" Then
                    combC = combC + Val(combds.Tables("cha").Rows(0).Item(0).ToString)
                End If

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            st = "update PLToByMaster set to3='Carriage Inward',to3amt=" & combC
            cmd = New System.Data.OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Values closing stock as Closing*Rate joined on commodity, summed in each data source, and
    ''' stores it as the third credit entry (by3).
    ''' </summary>
    Sub closeIncome()
        Try
            Dim salee As OdbcConnection
            Dim saleT As OdbcDataAdapter
            Dim saleds As DataSet
            Dim saleR As Integer
            Dim sale2C As Double

            Dim Se As OdbcConnection
            Dim sAdp As OdbcDataAdapter
            Dim sds As DataSet
            Dim sr As Integer
            Dim s1 As String
            Dim ss As String

            sale2C = 0
            s1 = "Dsn=quavivia"
            Se = New OdbcConnection(s1)
            sAdp = New OdbcDataAdapter
            s1 = "select sum(Closing*Rate) from Commo m, CommoStockTemp i where m.commodity=i.commodity"
            sAdp = New OdbcDataAdapter(s1, Se)
            sds = New DataSet

            ' Unlike truckExp there is no inner Try here, so a failure in either source jumps to
            ' the outer handler and the UPDATE is skipped.
            sr = sAdp.Fill(sds, "cha")
            If sds.Tables("cha").Rows(0).Item(0).ToString <> "" Then
                sale2C = sale2C + Val(sds.Tables("cha").Rows(0).Item(0).ToString)
            End If

            ss = "Dsn=RationAddi"
            salee = New OdbcConnection(ss)
            saleT = New OdbcDataAdapter
            ss = "select sum(Closing*Rate) from Commo m, CommoStockTemp i where m.commodity=i.commodity"
            saleT = New OdbcDataAdapter(ss, salee)
            saleds = New DataSet

            saleR = saleT.Fill(saleds, "cha")
            If saleds.Tables("cha").Rows(0).Item(0).ToString <> "" Then
                sale2C = sale2C + Val(saleds.Tables("cha").Rows(0).Item(0).ToString)

            End If

            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' The Double total is turned into text by string concatenation and placed directly
            ' into the SQL statement.
            st = "update PLToByMaster set by3='Closing Stock',by3amt=" & sale2C
            cmd = New System.Data.OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
End Class
