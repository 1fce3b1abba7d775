''' <summary>
''' Fixed deposit and other investment. Save creates the DepositsMaster row that BankDeposit's FD
''' panel reads, and posts one voucher from the bank ledger lna to the Deposits ledger.
''' </summary>
Public Class Invest

    Private Sub Button9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Close()
    End Sub

    Private Sub save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles save.Click
        Dim cd As Integer
        Try
            If dNam.Text = "" Or dNo.Text = "" Or dAmt.Text = "" Or lna.Text = "" Then
                MsgBox("Empty Deposit Data.")
                Exit Sub
            End If
            cd = LedgerId(lna.Text)
            If cd = 0 Then
                MsgBox(lna.Text & " Invalid Ledger.")
                Exit Sub
            End If
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' This must run before the inserts below. It writes the new voucher number into vno.
            VoucherSave()
            ' Columns 3, 4, 6 and 8 of DepositsMaster are the amount, date, deposited-at and notes
            ' that BankDeposit's FD panel shows; column 2 is the voucher number.
            st = "insert into DepositsMaster values(?,?,?,?,?,'',?,0,?)"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", dNam.Text)
            cmd.Parameters.AddWithValue("?", dNo.Text)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.Parameters.AddWithValue("?", dAmt.Text)
            cmd.Parameters.AddWithValue("?", dDat.Text)
            cmd.Parameters.AddWithValue("?", atNam.Text)
            cmd.Parameters.AddWithValue("?", Note.Text)
            cmd.ExecuteNonQuery()
            ' The Deposits row is flagged 'Cr' with the bank named and the amount in the debit
            ' column; the bank row mirrors it in the credit column, as a payment from the bank.
            cd = LedgerId("Deposits")
            st = "insert into L" & cd & " values(?,?,'Cr',?,'Payment Journal',?,0,?)"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.Parameters.AddWithValue("?", dDat.Text)
            cmd.Parameters.AddWithValue("?", lna.Text)
            cmd.Parameters.AddWithValue("?", dAmt.Text)
            cmd.Parameters.AddWithValue("?", Note.Text)
            cmd.ExecuteNonQuery()
            cd = LedgerId(lna.Text)
            st = "insert into L" & cd & " values(?,?,'Dr',?,'Payment Journal',0,?,?)"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.Parameters.AddWithValue("?", dDat.Text)
            cmd.Parameters.AddWithValue("?", "Deposits")
            cmd.Parameters.AddWithValue("?", dAmt.Text)
            cmd.Parameters.AddWithValue("?", Note.Text)
            cmd.ExecuteNonQuery()
            MsgBox(" Successfully Saved Data.")
            dAmt.Text = ""
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub toBan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toBan.Click
        Try
            st = "select distinct BName from BankMaster order by BName"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            toBan.Items.Clear()
            For i As Integer = 0 To r - 1
                toBan.Items.Add(ds1.Tables("cha").Rows(i).Item(0))
            Next

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub toBan_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles toBan.SelectedIndexChanged
        Try
            st = "select * from BankMaster where BName=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", toBan.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                toAcno.Items.Clear()
                For i As Integer = 0 To r - 1
                    ' Column 5 of BankMaster is the account number shown in toAcno.
                    toAcno.Items.Add(ds1.Tables("cha").Rows(i).Item(5))
                Next
            Else
                MsgBox("Wrong Bank Name.")
            End If
        Catch ex As Exception
            MsgBox("Opening Balance not set.")
        End Try
    End Sub

    Private Sub toAcno_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles toAcno.SelectedIndexChanged
        Dim st As String
        st = "select * from BankMaster where BName=? and AcNo=?"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        adp.SelectCommand.Parameters.AddWithValue("?", toBan.Text)
        adp.SelectCommand.Parameters.AddWithValue("?", toAcno.Text)
        Dim ds As DataSet = New DataSet
        r = adp.Fill(ds, "cha")
        If r = 0 Then
            MsgBox("Bnak Data Not Valid.")
        Else
            ' The bank ledger name is built as bank, "-OD, " or "-C/A, ", then the account number.
            If ds.Tables("cha").Rows(0).Item(2).ToString() = "OD" Then
                lna.Text = toBan.Text & "-OD, " & toAcno.Text
            Else
                If ds.Tables("cha").Rows(0).Item(2).ToString() = "C/A" Then
                    lna.Text = toBan.Text & "-C/A, " & toAcno.Text
                Else
                    MsgBox("A/C Type Not Given.")
                End If
            End If
        End If
    End Sub
    '================================================================
    Function VoucherNo() As Long
        Try
            Dim st As String = "select max(vNo) from Voucher"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            Dim ds As DataSet = New DataSet
            r = adp.Fill(ds, "cha")
            ' On an empty Voucher table, max(vNo) is DBNull, which ToString turns into "", so
            ' numbering starts at 1. Otherwise the next number is max plus 1.
            If ds.Tables("cha").Rows(0).Item(0).ToString = "" Then
                Return 1
            Else
                Return (ds.Tables("cha").Rows(0).Item(0) + 1)
            End If
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function
    Function LedgerId(ByVal ln As String) As Integer
        Try
            st = "select * from Ledger  where Lname=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", ln)
            Dim ds As DataSet = New DataSet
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
    Sub VoucherSave()
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            vno.Text = VoucherNo()
            st = "insert into Voucher values(?,?)"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.Parameters.AddWithValue("?", dDat.Text)
            r = cmd.ExecuteNonQuery()

        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
