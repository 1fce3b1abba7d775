Imports System.Reflection

' The tests share the program's one connection and its forms: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>What the tests share: a fresh database, queries on it, and forms driven as a user would.</summary>
Public Module Helpers
    ''' <summary>Closes the forms a test left open and deletes the database, so that the next open makes it anew from PesticideRetail.sql.</summary>
    Public Sub FreshDb()
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Module1.cn.Close()
        IO.File.Delete("PesticideRetail.mdb")
        Module1.cn.Open()
        Module1.cn.Close()
    End Sub

    Public Function Rows(ByVal sql As String, ByVal ParamArray values() As Object) As DataRowCollection
        ' The program's OleDb stand-in, by name: the framework's System.Data holds a type of the same name.
        Dim a As Object = Activator.CreateInstance(GetType(Module1).Assembly.GetType("System.Data.OleDb.OleDbDataAdapter"), sql, Module1.cn)
        For Each v In values
            a.SelectCommand.Parameters.AddWithValue("?", v)
        Next
        Dim ds As New DataSet
        a.Fill(ds, "t")
        Return ds.Tables("t").Rows
    End Function

    Public Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        Dim c As Object = Activator.CreateInstance(GetType(Module1).Assembly.GetType("System.Data.OleDb.OleDbCommand"), sql, Module1.cn)
        For Each v In values
            c.Parameters.AddWithValue("?", v)
        Next
        Module1.cn.Open()
        Try
            c.ExecuteNonQuery()
        Finally
            Module1.cn.Close()
        End Try
    End Sub

    ''' <summary>A ledger row and its L table, as the ledger screens write them.</summary>
    Public Sub MakeLedger(ByVal id As Integer, ByVal name As String, ByVal group As String, ByVal nature As String)
        Exec("insert into Ledger values(?,?,?,?,'0','','','01-04-2026',0,0,'')", id, name, group, nature)
        Exec("create table L" & id & " (vNo number primary key, vDate Text, DrCr Text, Lname Text, vType Text, Debit number, Credit number, Remark Text)")
    End Sub

    Public Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Return Rows(sql, values)(0)(0)
    End Function

    ''' <summary>Shows the form, so that its Load runs and its buttons take clicks.</summary>
    Public Function Open(Of T As {Form, New})() As T
        Dim f As New T
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Clicks the named button or menu item of a shown form; a message box it raises is answered.</summary>
    Public Sub Click(ByVal f As Form, ByVal name As String)
        Dim c = f.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase).GetValue(f)
        If TypeOf c Is Button Then CType(c, Button).PerformClick() Else CType(c, ToolStripItem).PerformClick()
        Application.DoEvents()
    End Sub
End Module

''' <summary>
''' Answers every message box (Yes or OK, or Answer) while it lives and keeps their texts: a timer finds
''' the message box among the open forms and closes it.
''' </summary>
Public Class MsgBoxes
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Public Answer As DialogResult = DialogResult.Yes
    Private WithEvents timer As New Timer With {.Interval = 30}

    Public Sub New()
        timer.Start()
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = Answer
            End If
        Next
    End Sub

    Public ReadOnly Property All As String
        Get
            Return String.Join(" | ", Texts)
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class

''' <summary>The ODBC data sources of odbc.ini, each a database file in the working folder.</summary>
Public Module Dsns
    ''' <summary>Makes the DSN's database anew from its .sql, then runs the given statements on it.</summary>
    Public Sub FreshDsn(ByVal name As String, ByVal ParamArray sql() As String)
        IO.File.Delete(name & ".db")
        Using c As New Odbc.OdbcConnection("Dsn=" & name)
            c.Open()
            For Each s In IO.File.ReadAllText(name & ".sql").Split(";"c).Concat(sql)
                If s.Trim() <> "" Then
                    Using cmd As New Odbc.OdbcCommand(s, c)
                        cmd.ExecuteNonQuery()
                    End Using
                End If
            Next
        End Using
    End Sub
End Module
