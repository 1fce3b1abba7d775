Imports System.Data.OleDb
''' <summary>
''' Books a fixed-asset purchase in one voucher: the asset ledger is debited with the amount, the
''' Cash or bank ledger credited with what it pays, and, with the loan panels shown, the loan ledger
''' credited with the loan amount that finances the rest.
''' </summary>
Public Class LoanEntry
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Close()
    End Sub

    Private Sub LoanEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Each picker lists one Ledger group. If any of these queries fails, the Catch below
            ' shows the error and the remaining pickers stay unfilled.
            fill(asset, "select * from Ledger  where gName in('Fixed Assets') order by 2")
            fill(payFrom, "select * from Ledger  where gName='Cash & Bank Balances' order by 2")
            fill(loanL, "select * from Ledger  where gName='Loan' order by 2")
            ' Cash is preset by text, even if no such row was listed. Save still rejects it if
            ' LedgerId finds no ledger by that name.
            payFrom.Text = "Cash"
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shares adp, ds1 and r with other code, and lists column 1 of each row. The list is cleared
    ''' only after the query succeeds. Errors go to the caller.
    ''' </summary>
    Sub fill(ByVal cb As ComboBox, ByVal ss As String)
        adp = New OleDbDataAdapter(ss, cn)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")
        cb.Items.Clear()
        For i As Integer = 0 To r - 1
            cb.Items.Add(ds1.Tables("cha").Rows(i)(1).ToString)
        Next
    End Sub

    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        Try
            ' Every check below exits before the connection is opened. LedgerId's Fill opens and
            ' closes a closed connection by itself.
            Dim ad As Integer = LedgerId(asset.Text)
            If ad = 0 Then
                MsgBox(asset.Text & " Invalid Ledger.")
                Exit Sub
            End If
            Dim pd As Integer = LedgerId(payFrom.Text)
            If pd = 0 Then
                MsgBox(payFrom.Text & " Invalid Ledger.")
                Exit Sub
            End If
            If dAmt.Text = "" Then
                MsgBox("Empty Ledger or Amount.")
                Exit Sub
            End If
            Dim ld As Integer = 0
            Dim la As Double = 0
            ' This name is written on the asset's row. With the loan panel shown it names both
            ' payers, so Cash and Bank Loan give "Cash, Bank Loan".
            Dim other As String = payFrom.Text
            If loan.Visible = True Then
                ld = LedgerId(loanL.Text)
                If ld = 0 Then
                    MsgBox(loanL.Text & " Invalid Ledger.")
                    Exit Sub
                End If
                la = Val(lAmt.Text)
                other = payFrom.Text & ", " & loanL.Text
            End If
            If cn.State = ConnectionState.Closed Then cn.Open()
            ' The Voucher row is inserted before any ledger row, so every row of this purchase
            ' carries one number.
            Dim vno As Long = VoucherNo()
            st = "insert into Voucher values(?,?)"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", vno)
            cmd.Parameters.AddWithValue("?", dDat.Text)
            cmd.ExecuteNonQuery()
            ' The asset is debited with the whole amount; each paying ledger gets the mirror row with
            ' its share in the credit column.
            post(ad, "Cr", vno, other, Val(dAmt.Text), 0)
            ' The payer is credited with the amount less the loan. For 1000 with a 400 loan, Cash
            ' gets 600 and the loan ledger 400, matching the asset's 1000 debit. Without the loan
            ' panel, la stays 0 and the payer takes all 1000.
            post(pd, "Dr", vno, asset.Text, 0, Val(dAmt.Text) - la)
            If loan.Visible = True Then post(ld, "Dr", vno, asset.Text, 0, la)
            MsgBox("Successfully Saved.")
            dAmt.Text = ""
            dispVoucher(ad)
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    Sub post(ByVal id As Integer, ByVal drcr As String, ByVal vno As Long, ByVal ln As String, ByVal db As Double, ByVal cr As Double)
        ' Rows go to the ledger's own table, L followed by its id. The columns are voucher number,
        ' date, flag, the other ledger's name, 'Purchase', debit, credit and remarks.
        st = "insert into L" & id & " values(?,?,?,?,'Purchase',?,?,?)"
        cmd = New OleDbCommand(st, cn)
        cmd.Parameters.AddWithValue("?", vno)
        cmd.Parameters.AddWithValue("?", dDat.Text)
        cmd.Parameters.AddWithValue("?", drcr)
        cmd.Parameters.AddWithValue("?", ln)
        cmd.Parameters.AddWithValue("?", db)
        cmd.Parameters.AddWithValue("?", cr)
        cmd.Parameters.AddWithValue("?", rema.Text)
        cmd.ExecuteNonQuery()
    End Sub

    Private Sub asset_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles asset.SelectedIndexChanged
        dispVoucher(LedgerId(asset.Text))
    End Sub

    Sub dispVoucher(ByVal id As Integer)
        Try
            ' cdate makes the rows sort by date value, then by voucher number within a date.
            st = "select * from L" & id & " order by cdate(VDate),VNo"
            adp = New OleDbDataAdapter(st, cn)
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            dg1.DataSource = ds
            dg1.DataMember = "cha"
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' There is no Try here, so errors reach save_Click's handler. On an empty Voucher table
    ''' max(vNo) is DBNull, which prints as "" and gives 1. A max of 41 gives 42.
    ''' </summary>
    Function VoucherNo() As Long
        Dim st As String = "select max(vNo) from Voucher"
        adp = New OleDbDataAdapter(st, cn)
        Dim ds As New DataSet
        r = adp.Fill(ds, "cha")
        If ds.Tables("cha").Rows(0).Item(0).ToString = "" Then
            Return 1
        Else
            Return ds.Tables("cha").Rows(0).Item(0) + 1
        End If
    End Function

    ''' <summary>
    ''' Returns column 0 of the first Ledger row with that name, or 0 when none matches. Callers
    ''' treat 0 as an invalid ledger.
    ''' </summary>
    Function LedgerId(ByVal ln As String) As Integer
        st = "select * from Ledger  where Lname=?"
        adp = New OleDbDataAdapter(st, cn)
        adp.SelectCommand.Parameters.AddWithValue("?", ln)
        Dim ds As New DataSet
        r = adp.Fill(ds, "cha")
        If r <> 0 Then
            Return Val(ds.Tables("cha").Rows(0).Item(0).ToString)
        Else
            Return 0
        End If
    End Function
End Class
