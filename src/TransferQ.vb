Imports System.Data.OleDb
''' <summary>
''' Receipts from the wholesale business: each ReceiveQty row adds its quantity to Production of
''' stock&lt;Commodity&gt; on its date, which stock's summary then shows as received.
''' </summary>
Public Class TransferQ
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fill opens and closes a closed connection by itself, so the commodity list loads while cn
    ''' stays closed.
    ''' </summary>
    Private Sub TransferQ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            st = "select * from Commo  order by Commodity"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            comm.Items.Clear()
            ' r is the row count from Fill, so an empty Commo leaves the list empty; column 0 is
            ' the name, as SetOpening inserts it first.
            For i As Integer = 0 To r - 1
                comm.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)
            Next
            showAll()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Sub showAll()
        ' cdate sorts by date value, since TDate is text and would otherwise sort character by
        ' character.
        st = "select * from ReceiveQty order by cdate(TDate)"
        adp = New OleDbDataAdapter(st, cn)
        ' A local DataSet keeps the grid's rows apart from ds1, which Load refills.
        Dim ds As New DataSet
        r = adp.Fill(ds, "cha")
        dg1.DataSource = ds
        dg1.DataMember = "cha"
    End Sub

    ''' <summary>
    ''' Adds qn to Production of the commodity's stock row for the date, or takes it off for
    ''' "delete". A date without a row gets one on save. Returns False, after the message, when the
    ''' commodity has no opening balance.
    ''' </summary>
    Function Production(ByVal oper As String, ByVal chh As String, ByVal qn As Double) As Boolean
        ' A missing stock table throws and counts as zero rows, so a missing table and an empty
        ' table get the same message.
        Try
            st = "select * from stock" & chh
            adp = New OleDbDataAdapter(st, cn)
            r = adp.Fill(New DataSet, "cha")
        Catch ex As Exception
            r = 0
        End Try
        If r = 0 Then
            MsgBox("" & chh & " has not been set with Opening Balance. At first Set Opening Balance.")
            Return False
        End If
        ' This lookup matches SDate as exact text, while the update below compares dates with
        ' cdate.
        st = "select * from stock" & chh & " where SDate=?"
        adp = New OleDbDataAdapter(st, cn)
        adp.SelectCommand.Parameters.AddWithValue("?", tDat.Text)
        r = adp.Fill(New DataSet, "cha")
        If r = 0 Then
            ' Deleting on a date with no row leaves nothing to take off, so it counts as done.
            If oper = "delete" Then Return True
            ' A new row gets Opening 0, Production qn, Delivered 0 and Closing 0, so saving 25 on
            ' a new date gives Production 25.
            st = "insert into stock" & chh & " values(?,0,?,0,0)"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", tDat.Text)
            cmd.Parameters.AddWithValue("?", qn)
        Else
            st = "update stock" & chh & " set Production=Production+? where cdate(SDate)=cdate(?)"
            cmd = New OleDbCommand(st, cn)
            ' One update serves both operations: with Production at 50, deleting 20 adds -20 and
            ' leaves 30.
            cmd.Parameters.AddWithValue("?", If(oper = "delete", -qn, qn))
            cmd.Parameters.AddWithValue("?", tDat.Text)
        End If
        ' This runs the command from whichever branch ran. Callers must open cn first, because
        ' ExecuteNonQuery needs an open connection.
        cmd.ExecuteNonQuery()
        Return True
    End Function

    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        Try
            If comm.Text = "" Or qty.Text = "" Then
                MsgBox("Empty Data.")
                Exit Sub
            End If
            If cn.State = ConnectionState.Closed Then cn.Open()
            ' Stock is updated first, so when the commodity has no opening balance, no ReceiveQty
            ' row is written.
            If Not Production("save", comm.Text, Val(qty.Text)) Then Exit Sub
            ' Values go in as refNo, commodity, date, empty text, two zeros, remark and quantity,
            ' which puts remark and quantity in grid columns 6 and 7 for CellClick.
            st = "insert into ReceiveQty values(?,?,?,'',0,0,?,?)"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", refNo.Text)
            cmd.Parameters.AddWithValue("?", comm.Text)
            cmd.Parameters.AddWithValue("?", tDat.Text)
            cmd.Parameters.AddWithValue("?", rema.Text)
            cmd.Parameters.AddWithValue("?", Val(qty.Text))
            cmd.ExecuteNonQuery()
            MsgBox(" Successfully Saved Data.")
            showAll()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            ' Finally also runs after the early Exit Sub, so every path leaves cn closed.
            cn.Close()
        End Try
    End Sub

    Private Sub dg1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellClick
        Try
            ' Rejects the header row (index -1) and the grid's last row.
            If e.RowIndex < 0 Or e.RowIndex = dg1.RowCount - 1 Then
                MsgBox("Selection is wrong. Double click on cell")
                Exit Sub
            End If
            refNo.Text = dg1.Rows(e.RowIndex).Cells(0).Value.ToString()
            comm.Text = dg1.Rows(e.RowIndex).Cells(1).Value.ToString()
            tDat.Text = dg1.Rows(e.RowIndex).Cells(2).Value.ToString()
            rema.Text = dg1.Rows(e.RowIndex).Cells(6).Value.ToString()
            qty.Text = dg1.Rows(e.RowIndex).Cells(7).Value.ToString()
        Catch ex As Exception
            MsgBox("Check Selection." & ex.ToString)
        End Try
    End Sub

    Private Sub dele_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dele.Click
        If comm.Text = "" Or qty.Text = "" Then
            MsgBox("Transaction Not Selected.")
            Exit Sub
        End If
        If MessageBox.Show("Confirm Delete?", "Delete", MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = _
                           Windows.Forms.DialogResult.No Then Exit Sub
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()
            st = "delete from ReceiveQty where RefNo=? and ToRetailCommodity=? and TDate=? and Qty=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", refNo.Text)
            cmd.Parameters.AddWithValue("?", comm.Text)
            cmd.Parameters.AddWithValue("?", tDat.Text)
            cmd.Parameters.AddWithValue("?", Val(qty.Text))
            ' Stock is reduced only when a row was removed, so repeating a delete does not
            ' subtract twice.
            If cmd.ExecuteNonQuery() <> 0 Then Production("delete", comm.Text, Val(qty.Text))
            MsgBox("Successfully Deleted.")
            showAll()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
End Class
