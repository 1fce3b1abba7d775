' Rebuilds a day-by-day stock ledger for a commodity and sums it over a chosen date range. Each
' routine reads the commodity's opening-balance date and a number from Commo, then loads the stock
' rows from that date onward. It walks every calendar day up to today, carrying each day's closing
' figure into the next day's opening. The full ledger is written into a matching Temp table, which
' is emptied first, and is then reread between the dates in dp1 and dp2 to get opening, receipts,
' deliveries and closing. The paddy routine uses fixed tables, while the rice routine builds table
' names from the commodity name after IsTableNamePart accepts it.
Imports System.Data.OleDb
Imports excel = Microsoft.Office.Interop.Excel

Partial Public Class PLdisplay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills commo.openS, Pur, Sal and closeS for the range as text with five decimals; each
    ''' failure or missing setup ends in a message box rather than an exception leaving the method.
    ''' </summary>
    Sub StockBalancePaddy(ByVal cnam As String)
        Try
            Dim op, rec, tot, delvr, clos As Double
            Dim v4strtdat, v4s As String
            Dim pp, cp, cou, rr As Integer
            Dim strtdat, todat, hidat As Date
            Dim ds4 As DataSet
            Dim open1, cpur, csale, closs, ob As Double
            Dim delvr_str As String
            Dim jj, g3 As Integer
            Dim cdat1, cdat2, cdat3 As String
            Dim drr As Integer
            Dim tr, br As Integer
            Dim oo As Double
            Dim vt As Date

            Dim arry() As comm

            ob = 0
            If cnam = "" Then
                MsgBox("Commodity Name Empty.")
                Exit Sub
            End If

            ds1 = New DataSet
            ' Parameterised lookup; column 3 is taken as the opening-balance date and column 1 as
            ' a number held in ob.
            st = "select * from Commo where Commodity=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Commodity", cnam)
            r = adp.Fill(ds1, "cha")
            ' When no Commo row matches, startDat is not assigned here and keeps whatever value it
            ' already held.
            If r <> 0 Then
                startDat = ds1.Tables("cha").Rows(0).Item(3).ToString()
                ob = CDbl(ds1.Tables("cha").Rows(0).Item(1).ToString())
            End If
            ' A String compared with Nothing through <> treats Nothing as empty, so an empty date
            ' also takes the Else branch and stops.
            If startDat <> Nothing Then
                MsgBox("Current Opening Balance Date =" + startDat)
            Else
                MsgBox("First Set Opening Balance Date from 'Set Date for Opening Balance' Option.")
                Exit Sub
            End If

            ds4 = New DataSet
            Try
                If cn.State = ConnectionState.Closed Then
                    cn.Open()
                End If
                ' The Temp table is cleared before each run so the rows inserted below are the
                ' only ones the range query sees.
                st = "delete from stockPADDYTemp"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.ToString)
                Exit Sub
            End Try

            If startDat = "" Then
                st = "select * from stockPADDY order by cdate(SDate)"
            Else
                ' Rows are sorted by their parsed date so row 0 is the earliest and the day walk
                ' below can consume them in order.
                st = "select * from stockPADDY where cdate(SDate)>=cdate('" + startDat + "')  order by cdate(SDate)"
            End If
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds4 = New DataSet
            r = adp.Fill(ds4, "cha")
            If r = 0 Then
                MsgBox("PADDY has not been set with Opening Balance. At first Set Opening Balance.")
                Exit Sub
            End If

            ' Today's date is built as dd-MM-yyyy text and parsed back, which drops the time part
            ' before days are counted.
            v4s = Format(Date.Now.Day, "00") + "-" + Format(Date.Now.Month, "00") + "-" + Format(Date.Now.Year, "0000")
            strtdat = CDate(ds4.Tables("cha").Rows(0).Item(0).ToString())
            todat = CDate(v4s)
            ' Days are counted inclusively: a first row on 01-03 and today 03-03 give DateDiff 2,
            ' so g3 is 3 ledger days.
            g3 = DateDiff(DateInterval.Day, strtdat, todat) + 1

            ' Indexes 0 to g3 - 1 are filled; the extra slot stays default and is never written
            ' out.
            ReDim arry(0 To g3)
            ' Day 0 comes straight from the first row: columns 1, 2 and 3 are opening, receipt and
            ' delivery, so 100 + 20 - 30 closes at 90.
            arry(0).sdat = ds4.Tables("cha").Rows(0).Item(0).ToString()
            arry(0).open = CDbl(ds4.Tables("cha").Rows(0).Item(1).ToString())
            arry(0).rece = CDbl(ds4.Tables("cha").Rows(0).Item(2).ToString())
            arry(0).tota = arry(0).open + arry(0).rece
            arry(0).deli = CDbl(ds4.Tables("cha").Rows(0).Item(3).ToString())
            arry(0).clos = (arry(0).tota) - (arry(0).deli)

            ' p points at the next unread stock row; drr holds how many rows were loaded.
            p = 1
            drr = r
            For tr = 1 To g3 - 1
                vt = strtdat.AddDays(tr)
                ' The day's text is the first ten characters of the culture-formatted date, and it
                ' must equal a row's SDate text exactly for that row to apply.
                v4strtdat = vt.ToString.Substring(0, 10)
                If p < drr Then
                    cdat3 = ds4.Tables("cha").Rows(p).Item(0).ToString()
                    cdat1 = ds4.Tables("cha").Rows(p).Item(2).ToString()
                    cdat2 = ds4.Tables("cha").Rows(p).Item(3).ToString()
                Else
                    cdat3 = v4strtdat
                    cdat1 = 0
                    cdat2 = 0
                End If
                arry(tr).sdat = v4strtdat
                ' Opening carries forward the previous day's closing; a row's own opening column
                ' is not read after row 0.
                arry(tr).open = arry(tr - 1).clos
                ' A row is used only on the day whose text matches it, and only then does p
                ' advance; a day with no row keeps the balance flat, so 90 stays 90.
                If v4strtdat = cdat3 Then
                    arry(tr).rece = CDbl(cdat1)
                    arry(tr).tota = arry(tr).open + arry(tr).rece
                    arry(tr).deli = CDbl(cdat2)
                    arry(tr).clos = (arry(tr).tota) - (arry(tr).deli)
                    p = p + 1
                Else
                    arry(tr).rece = 0.0
                    arry(tr).tota = arry(tr).open + arry(tr).rece
                    arry(tr).deli = 0.0
                    arry(tr).clos = (arry(tr).tota) - (arry(tr).deli)
                End If
            Next
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            For jj = 0 To g3 - 1
                ' Temp columns are date, opening, receipt, total, delivery and closing, then two
                ' empty text fields; numbers go in through CStr.
                st = "insert into stockPADDYTemp values('" + arry(jj).sdat + "'," + CStr(arry(jj).open) + "," + CStr(arry(jj).rece) + "," + CStr(arry(jj).tota) + "," + CStr(arry(jj).deli) + "," + CStr(arry(jj).clos) + ",'','')"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()
            Next

            ' Row 0 of this range query must exist; if the range holds no ledger days, reading it
            ' throws and the outer Catch reports a selection error.
            st = "select * from stockPADDYTemp  where cdate(SDate) between cdate('" + dp1.Text + "') and cdate('" + dp2.Text + "') order by cdate(SDate)"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds4 = New DataSet
            cou = adp.Fill(ds4, "cha")
            open1 = CDbl(ds4.Tables("cha").Rows(0).Item(1).ToString())
            cpur = 0
            csale = 0
            For rr = 0 To cou - 1
                ' In the Temp layout column 2 is receipt and column 4 is delivery, unlike column 3
                ' in the source table; Val turns non-numeric text into 0 instead of throwing.
                cpur = cpur + CDbl(ds4.Tables("cha").Rows(rr).Item(2).ToString())
                csale = csale + Val(ds4.Tables("cha").Rows(rr).Item(4).ToString())
            Next

            oo = open1 + cpur
            ' Closing is the range's opening plus receipts minus deliveries, e.g. 100 + 50 - 30 =
            ' 120.
            closs = oo - csale

            commo.openS = Format(open1, "0.00000")
            commo.Pur = Format(cpur, "0.00000")
            commo.Sal = Format(csale, "0.00000")
            commo.closeS = Format(closs, "0.00000")

        Catch ex As Exception
            MsgBox(" Selection Error" + ex.ToString())
        Finally
            ' Runs on every exit from the outer Try, including the early Exit Sub paths, so cn is
            ' closed each time.
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Same ledger rebuild as StockBalancePaddy, but against stock&lt;name&gt; and
    ''' stock&lt;name&gt;Temp, without showing the opening date, and with every total multiplied by
    ''' ob.
    ''' </summary>
    Sub StockBalanceRice(ByVal cnam As String)
        Try
            Dim op, rec, tot, delvr, clos As Double
            Dim v4strtdat, v4s As String
            Dim pp, cp, cou, rr As Integer
            Dim strtdat, todat, hidat As Date
            Dim ds4 As DataSet
            Dim open1, cpur, csale, closs, ob As Double
            Dim delvr_str As String
            Dim jj, g3 As Integer
            Dim cdat1, cdat2, cdat3 As String
            Dim drr As Integer
            Dim tr, br As Integer
            Dim oo As Double
            Dim vt As Date

            Dim arry() As comm

            ob = 0
            If cnam = "" Then
                MsgBox("Commodity Name Empty.")
                Exit Sub
            End If
            ' cnam is concatenated into table names below, so it must consist only of letters,
            ' digits and underscores.
            If Not IsTableNamePart(cnam) Then
                MsgBox("Commodity Name Invalid.")
                Exit Sub
            End If

            ds1 = New DataSet
            st = "select * from Commo where Commodity=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Commodity", cnam)
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                startDat = ds1.Tables("cha").Rows(0).Item(3).ToString()
                ob = CDbl(ds1.Tables("cha").Rows(0).Item(1).ToString())
            End If
            If startDat <> Nothing Then
            Else
                MsgBox("First Set Opening Balance Date from 'Set Date for Opening Balance' Option.")
                Exit Sub
            End If

            ds4 = New DataSet
            ' Any failure in the delete or select, such as no stock table existing for this name,
            ' is reported as a missing opening balance.
            Try
                If cn.State = ConnectionState.Closed Then
                    cn.Open()
                End If
                st = "delete from stock" + cnam + "Temp"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()

                If startDat = "" Then
                    st = "select * from stock" + cnam + " order by cdate(SDate)"
                Else
                    st = "select * from stock" & cnam & " where cdate(SDate)>=cdate('" & startDat & "')  order by cdate(SDate)"
                End If
                adp = New OleDb.OleDbDataAdapter(st, cn)
                ds4 = New DataSet
                r = adp.Fill(ds4, "cha")
                If r = 0 Then
                    MsgBox("" & cnam & " has not been set with Opening Balance. At first Set Opening Balance.")
                    Exit Sub
                End If

            Catch ex As Exception
                MsgBox("" & cnam & "  has not been set with Opening Balance. At first Set Opening Balance.")
                Exit Sub
            End Try

            v4s = Format(Date.Now.Day, "00") + "-" + Format(Date.Now.Month, "00") + "-" + Format(Date.Now.Year, "0000")
            strtdat = CDate(ds4.Tables("cha").Rows(0).Item(0).ToString())
            todat = CDate(v4s)
            g3 = DateDiff(DateInterval.Day, strtdat, todat) + 1

            ReDim arry(0 To g3)
            arry(0).sdat = ds4.Tables("cha").Rows(0).Item(0).ToString()
            arry(0).open = CDbl(ds4.Tables("cha").Rows(0).Item(1).ToString())
            arry(0).rece = CDbl(ds4.Tables("cha").Rows(0).Item(2).ToString())
            arry(0).tota = arry(0).open + arry(0).rece
            arry(0).deli = CDbl(ds4.Tables("cha").Rows(0).Item(3).ToString())
            arry(0).clos = (arry(0).tota) - (arry(0).deli)

            p = 1
            drr = r
            For tr = 1 To g3 - 1
                vt = strtdat.AddDays(tr)
                v4strtdat = vt.ToString.Substring(0, 10)
                If p < drr Then
                    cdat3 = ds4.Tables("cha").Rows(p).Item(0).ToString()
                    cdat1 = ds4.Tables("cha").Rows(p).Item(2).ToString()
                    cdat2 = ds4.Tables("cha").Rows(p).Item(3).ToString()
                Else
                    cdat3 = v4strtdat
                    cdat1 = 0
                    cdat2 = 0
                End If

                arry(tr).sdat = v4strtdat
                arry(tr).open = arry(tr - 1).clos
                If v4strtdat = cdat3 Then
                    arry(tr).rece = CDbl(cdat1)
                    arry(tr).tota = arry(tr).open + arry(tr).rece
                    arry(tr).deli = CDbl(cdat2)
                    arry(tr).clos = (arry(tr).tota) - (arry(tr).deli)
                    p = p + 1
                Else
                    arry(tr).rece = 0.0
                    arry(tr).tota = arry(tr).open + arry(tr).rece
                    arry(tr).deli = 0.0
                    arry(tr).clos = (arry(tr).tota) - (arry(tr).deli)
                End If
            Next
            ' No reopen check here; Fill leaves an already open connection open, so cn is still
            ' open from the delete step.
            For jj = 0 To g3 - 1
                st = "insert into stock" + cnam + "Temp values('" + arry(jj).sdat + "'," + CStr(arry(jj).open) + "," + CStr(arry(jj).rece) + "," + CStr(arry(jj).tota) + "," + CStr(arry(jj).deli) + "," + CStr(arry(jj).clos) + ",'','')"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.ExecuteNonQuery()
            Next

            st = "select * from stock" & cnam & "Temp where cdate(SDate) between cdate('" + dp1.Text + "') and cdate('" + dp2.Text + "') order by cdate(SDate)"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds4 = New DataSet
            cou = adp.Fill(ds4, "cha")
            open1 = CDbl(ds4.Tables("cha").Rows(0).Item(1).ToString())
            cpur = 0
            csale = 0
            For rr = 0 To cou - 1
                cpur = cpur + CDbl(ds4.Tables("cha").Rows(rr).Item(2).ToString())
                csale = csale + Val(ds4.Tables("cha").Rows(rr).Item(4).ToString())
            Next

            oo = open1 + cpur
            closs = oo - csale

            ' Each figure is scaled by the Commo column 1 value, e.g. an opening of 10 with ob 2.5
            ' shows 25.00000.
            commo.openS = Format(open1 * ob, "0.00000")
            commo.Pur = Format(cpur * ob, "0.00000")
            commo.Sal = Format(csale * ob, "0.00000")
            commo.closeS = Format(closs * ob, "0.00000")

        Catch ex As Exception
            ' There is no Finally in this method, so cn is not closed here.
            MsgBox(" Selection Error" + ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when every character is a letter, digit or underscore; an empty string
    ''' returns True, and Char.IsLetterOrDigit also accepts non-ASCII letters.
    ''' </summary>
    Private Shared Function IsTableNamePart(ByVal s As String) As Boolean
        For Each ch As Char In s
            If Not (Char.IsLetterOrDigit(ch) OrElse ch = "_"c) Then
                Return False
            End If
        Next
        Return True
    End Function

End Class
