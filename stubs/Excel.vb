' Stand-in for the spreadsheet program's automation library (Microsoft.Office.Interop.Excel), which
' this machine lacks: a sheet keeps the cells written to it and SaveAs writes them as tab-separated text.
Imports System.IO

Namespace Global.Microsoft.Office.Interop.Excel
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Public Function Add(Optional ByVal template As Object = Nothing) As Workbook
            Return New Workbook
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Sheets As New Sheets

        Public Sub Close(Optional ByVal saveChanges As Object = Nothing)
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly named As New Dictionary(Of String, Worksheet)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(ByVal name As Object) As Worksheet
            Get
                ' An unknown name adds an empty sheet here, where the real collection fails; a
                ' number is taken as a name, not a position.
                If Not named.ContainsKey(CStr(name)) Then named(CStr(name)) = New Worksheet
                Return named(CStr(name))
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly cellValues As New SortedDictionary(Of Integer, SortedDictionary(Of Integer, Object))

        Public Property Cells(ByVal row As Integer, ByVal column As Integer) As Object
            Get
                If cellValues.ContainsKey(row) AndAlso cellValues(row).ContainsKey(column) Then Return cellValues(row)(column)
                Return Nothing
            End Get
            Set(ByVal value As Object)
                If Not cellValues.ContainsKey(row) Then cellValues(row) = New SortedDictionary(Of Integer, Object)
                cellValues(row)(column) = value
            End Set
        End Property

        Public Sub SaveAs(ByVal fileName As String)
            Using w As New StreamWriter(fileName)
                ' Only rows holding a cell are written, so a skipped row number leaves no blank
                ' line and later rows move up.
                For Each row In cellValues.Values
                    Dim last As Integer = row.Keys.Max()
                    Dim line(last - 1) As String
                    For Each cell In row
                        line(cell.Key - 1) = Convert.ToString(cell.Value)
                    Next
                    w.WriteLine(String.Join(vbTab, line))
                Next
            End Using
        End Sub
    End Class
End Namespace
