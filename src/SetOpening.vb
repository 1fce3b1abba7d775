Imports System.Data.OleDb
''' <summary>
''' Creates a commodity: its Commo row, its stock table stock&lt;Commodity&gt; with the opening row,
''' and its ledger with the ledger's own table L&lt;IDno&gt;, where sales and purchases post.
''' </summary>
Public Class SetOpening
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Close()
    End Sub

    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        Try
            If cnam.Text = "" Then
                MsgBox("Empty Data.")
                Exit Sub
            End If
            If cn.State = ConnectionState.Closed Then cn.Open()
            st = "select * from Commo where Commodity=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", cnam.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                MsgBox("Commodity already present.")
                Exit Sub
            End If

            ' The stock table comes first: a name that cannot make a table stops here, before any row
            ' is written.
            st = "Create table stock" & cnam.Text & "(SDate Text,Opening Number,Production Number,Delivered Number,Closing Number)"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            st = "insert into stock" & cnam.Text & " values(?,?,0,0,0)"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", odat.Text)
            cmd.Parameters.AddWithValue("?", Val(oqty.Text))
            cmd.ExecuteNonQuery()

            st = "insert into Commo values(?,?,?,?,?,?)"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", cnam.Text)
            cmd.Parameters.AddWithValue("?", Val(rat.Text))
            cmd.Parameters.AddWithValue("?", Val(oqty.Text))
            cmd.Parameters.AddWithValue("?", odat.Text)
            cmd.Parameters.AddWithValue("?", uni.Text)
            cmd.Parameters.AddWithValue("?", hsn.Text)
            cmd.ExecuteNonQuery()

            ' The ledger bears the commodity's name, as LedgerId looks it up, and gets max(IDno)+1.
            st = "select max(IDno) from Ledger"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            Dim lno As Integer = Val(ds1.Tables("cha").Rows(0).Item(0).ToString) + 1
            st = "insert into Ledger values(?,?,'Sales Accounts','Incomes','0','','',?,0,0,'')"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", lno)
            cmd.Parameters.AddWithValue("?", cnam.Text)
            cmd.Parameters.AddWithValue("?", odat.Text)
            cmd.ExecuteNonQuery()
            st = "Create table L" & lno & "(vNo number primary key,vDate Text,DrCr Text,Lname Text,vType Text,Debit Number,Credit Number,Remark Text)"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            MsgBox("Commodity Successfully Created.")
            cnam.Text = ""
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
End Class
