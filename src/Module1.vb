' Holds shared state for the whole program: one Jet OleDb connection, an adapter, a command and
' datasets that other code uses, plus label arrays. loadTables opens the connection if it is
' closed, copies the schema's table names into tables, then closes it. initItem fills the item,
' block and month labels and must run before those arrays are read.
Imports System.Data.OleDb
Module Module1
    Public st As String = "provider=Microsoft.Jet.OLEDB.4.0;Data Source=PesticideRetail.mdb"
    Public cn As New OleDbConnection(st)
    Public adp As New OleDbDataAdapter
    Public tables() As String
    Public QPst As String
    Public CH As String
    Public r, p As Integer
    ''' <summary>
    ''' Each array has slots from 0 to its bound, and initItem fills only from 1 up.
    ''' </summary>
    Public sitem(12), sblock(5), smonth(12) As String
    Public mon(12) As String
    Public startDat As String
    Public dsDepo As New DataSet
    Public ds1 As New DataSet
    Public pds As New DataSet
    Public cmd As OleDbCommand
    Public [Type] As String
    Public stPrint As String
    Public Sub loadTables()
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If
        Dim Table As DataTable
        Table = cn.GetSchema("tables")

        Dim nrows As Integer = Table.Rows.Count
        ' This makes nrows+1 slots, so the last one stays Nothing. For example, 3 tables fill
        ' tables(0) to tables(2) and leave tables(3) empty.
        ReDim tables(nrows)

        For i As Integer = 0 To nrows - 1
            ' Column 2 of each "tables" schema row is TABLE_NAME.
            tables(i) = CStr(Table.Rows(i).Item(2))
        Next i
        ' The connection is closed even if it was already open before the call.
        cn.Close()
    End Sub

    Public Sub initItem()
        ' Index 0 is left unset in sitem, sblock and smonth.
        sitem(1) = "PHH_RICE"
        sitem(2) = "PHH_ATTA"
        sitem(3) = "PHH_WHEAT"
        sitem(4) = "SPHH_SUGAR"
        sitem(5) = "AAY_RICE"
        sitem(6) = "AAY_ATTA"
        sitem(7) = "AAY_WHEAT"
        sitem(8) = "AAY_SUGAR"
        sitem(9) = "RKSY_I_RICE"
        sitem(10) = "RKSY_I_WHEAT"
        sitem(11) = "RKSY_II_RICE"
        sitem(12) = "RKSY_II_WHEAT"

        sblock(1) = "Bankura_I"
        sblock(2) = "Bankura_II"
        sblock(3) = "Municipality"
        sblock(4) = "Onda"
        sblock(5) = "Borjora"

        smonth(1) = "Jan."
        smonth(2) = "Feb."
        smonth(3) = "Mar."
        smonth(4) = "Apr."
        smonth(5) = "May."
        smonth(6) = "Jun."
        smonth(7) = "Jul."
        smonth(8) = "Aug."
        smonth(9) = "Sept."
        smonth(10) = "Oct."
        smonth(11) = "Nov."
        smonth(12) = "Dec."

    End Sub
End Module
