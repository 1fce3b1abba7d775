' Backs a voucher-entry form. It loads ledger names from the Ledger table into the payTo and lna
' combo boxes, switches the form between payment and journal modes through radio-button clicks,
' and works out a running ledger balance for a chosen bank account. Every query goes through the
' shared cn connection and the class-level st, adp, ds1 and r fields, so each handler overwrites
' what the previous one left there. VoucherNo and VoucherSave number and insert the voucher
' header. calBalance chains LedgerId and LedgerOpenDebit to get a ledger's ID and opening debit
' before it sums that ledger's own transaction table.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Partial Public Class CommonExp
    Inherits System.Windows.Forms.Form

    Public WithEvents rdOD As System.Windows.Forms.RadioButton
    Public WithEvents rdBank As System.Windows.Forms.RadioButton
    Public WithEvents rdInt As System.Windows.Forms.RadioButton
    Public WithEvents rdLoan As System.Windows.Forms.RadioButton
    Public WithEvents rdPol As System.Windows.Forms.RadioButton
    Public WithEvents rdIns As System.Windows.Forms.RadioButton
    Public WithEvents comNa As System.Windows.Forms.ComboBox
    Public WithEvents comAdd As System.Windows.Forms.TextBox
    Public WithEvents lnagrp As System.Windows.Forms.ComboBox
    Public WithEvents dele As System.Windows.Forms.Button
    Public WithEvents Button4 As System.Windows.Forms.Button

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Close()
    End Sub

    Private Sub rd44_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Sets the form up as a bank transfer payment. The payee text is only a placeholder until a
    ''' real bank ledger is picked, and the bank panel is enabled for that choice.
    ''' </summary>
    Private Sub rd44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        vty.Text = "Payment"
        payTo.Text = "<Bank Name>"
        dche.Text = "Transfer"
        PanelBnk.Enabled = True
    End Sub
    Private Sub rd11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd11.CheckedChanged

    End Sub
    Private Sub rd22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd22.CheckedChanged

    End Sub
    ''' <summary>
    ''' Cash payment mode. It shows the print button and hides both the loan and bank panels, so
    ''' only cash fields stay in play.
    ''' </summary>
    Private Sub rd11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd11.Click
        PayPrint.Visible = True
        vty.Text = "Payment"
        payTo.Text = "Cash"
        dche.Text = ""
        loan.Visible = False
        PanelBnk.Visible = False
    End Sub
    ''' <summary>
    ''' Journal mode limited to cash and bank ledgers. payTo is refilled only with ledgers in the
    ''' 'Cash &amp; Bank Balances' group, taking column 1 of each row as the display name.
    ''' </summary>
    Private Sub rd22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd22.Click
        PayPrint.Visible = False
        vty.Text = "Journal"
        payTo.Text = ""
        dche.Text = ""
        PanelBnk.Visible = True
        loan.Visible = False
        Try
            st = "select * from Ledger  where gName='Cash & Bank Balances' order by 2"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet()
            r = adp.Fill(ds1, "cha")
            payTo.Items.Clear()
            ' r is the row count returned by Fill, so an empty result leaves payTo cleared with no
            ' items.
            For i As Integer = 0 To r - 1
                payTo.Items.Add(ds1.Tables("cha").Rows(i)(1).ToString)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub rd33_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd33.CheckedChanged
    End Sub
    ''' <summary>
    ''' Journal mode open to every ledger. It reloads payTo from the full table, ordered by its
    ''' second column, and hides the bank panel.
    ''' </summary>
    Private Sub rd33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd33.Click
        PayPrint.Visible = False
        vty.Text = "Journal"
        payTo.Text = ""
        dche.Text = ""
        loan.Visible = False
        PanelBnk.Visible = False
        Try
            st = "select * from Ledger  order by 2"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet()
            r = adp.Fill(ds1, "cha")
            payTo.Items.Clear()
            For i As Integer = 0 To r - 1
                payTo.Items.Add(ds1.Tables("cha").Rows(i)(1).ToString)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Public Sub CommonExp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets the print target by name before anything else loads, so PrintDocument1 uses this
        ' printer rather than the system default.
        PrintDocument1.PrinterSettings.PrinterName = "RP3150 STAR(U) 1"
        Try
            st = "select * from Ledger order by LName"
            adp = New OleDbDataAdapter(st, cn)
            Dim ds As New DataSet()
            r = adp.Fill(ds, "cha")
            payTo.Items.Clear()
            lna.Items.Clear()
            ' Both combos receive the same names from column 1, so at this point lna and payTo
            ' list the same ledgers.
            For i As Integer = 0 To r - 1
                payTo.Items.Add(ds.Tables("cha").Rows(i)(1).ToString)
                lna.Items.Add(ds.Tables("cha").Rows(i)(1).ToString)
            Next
            ' A nested Try, so a failure while narrowing lna still lets the month list below be
            ' built.
            Try
                ' The form caption decides the mode. Under the deposits title, lna is narrowed to
                ' the two deposit groups while payTo keeps every ledger.
                If (Me.Text = "Advance & Security Deposits") Then
                    st = "select * from Ledger  where gName in('Security Deposits','Advance & Deposits') order by 2"
                    adp = New OleDbDataAdapter(st, cn)
                    ds1 = New DataSet()
                    r = adp.Fill(ds1, "cha")
                    lna.Items.Clear()

                    For i As Integer = 0 To r - 1
                        lna.Items.Add(ds1.Tables("cha").Rows(i)(1).ToString)
                    Next
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

            ' Index 0 is left unused. Slots 1 to 12 run April through March, matching an
            ' April-start accounting year.
            Dim M(12) As String
            M(1) = "Apr."
            M(2) = "May."
            M(3) = "Jun."
            M(4) = "Jul."
            M(5) = "Aug."
            M(6) = "Sept."
            M(7) = "Oct."
            M(8) = "Nov."
            M(9) = "Dec."
            M(10) = "Jan."
            M(11) = "Feb."
            M(12) = "Mar."

            cMon.Items.Clear()
            Dim CY, CM As Integer
            ' Format returns strings, which are converted back to Integer on assignment. The zero
            ' padding therefore has no effect on the values.
            CY = Format(DateAndTime.Now.Date.Year, "0000")
            CM = Format(DateAndTime.Now.Date.Month, "00")
            ' In January to March the accounting year began the previous calendar year. For
            ' example, in month 2 of year Y, CY becomes Y-1.
            If CM < 4 Then
                CY = CY - 1
            End If
            For i As Integer = 1 To 12
                ' The year rolls over at the tenth entry (Jan.). Continuing the example, the list
                ' reads Apr.(Y-1) through Dec.(Y-1), then Jan.Y through Mar.Y.
                If i = 10 Then
                    CY = CY + 1
                End If
                cMon.Items.Add(M(i) & CY)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Returns the next voucher number as one more than the highest stored vNo. On an empty table,
    ''' MAX yields a null, which reads as an empty string here, so numbering starts at 1. A maximum
    ''' of 41 gives 42.
    ''' </summary>
    Public Function VoucherNo() As Long
        Try
            Dim sql As String
            sql = "select max(vNo) from Voucher"
            adp = New OleDb.OleDbDataAdapter(sql, cn)
            Dim ds As New DataSet()
            r = adp.Fill(ds, "cha")
            If ds.Tables("cha").Rows(0)(0).ToString = "" Then
                Return 1
            Else
                Return ds.Tables("cha").Rows(0)(0) + 1
            End If
        Catch ex As Exception
            ' After the message no Return runs, so the function yields 0.
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Looks up a ledger's ID (column 0) by exact name. A missing name gives 0, and if several rows
    ''' share the name, the first one returned wins.
    ''' </summary>
    Public Function LedgerId(ByVal ln As String) As Integer
        Try
            st = "select * from Ledger  where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Lname", If(ln, ""))
            Dim ds As New DataSet()
            r = adp.Fill(ds, "cha")
            ' An Integer used as a condition is true for any nonzero row count.
            If r Then
                Return Val(ds.Tables("cha").Rows(0)(0).ToString)
            Else
                Return 0
            End If
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Reset button. It clears the mode radios and all entry fields, then reruns the load handler
    ''' to refill the combos and the month list.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        rd11.Checked = False
        rd22.Checked = False
        rd33.Checked = False
        lna.Text = ""
        comAdd.Text = ""
        toAcno.Text = ""
        rema.Text = ""
        cMon.Text = ""
        cnam.Text = ""
        desc.Text = ""
        payTo.Text = ""
        toBan.Text = ""
        bal.Text = ""
        idno.Text = ""
        toBal.Text = ""
        dche.Text = ""
        dAmt.Text = ""
        CommonExp_Load(sender, e)

    End Sub
    ''' <summary>
    ''' Opens the connection if needed, takes the next number from VoucherNo and inserts a
    ''' two-column Voucher row. Errors are rethrown, so the caller must handle a failed save.
    ''' </summary>
    Public Sub VoucherSave()
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            vno.Text = VoucherNo()
            st = "insert into Voucher values(?,?)"
            cmd = New OleDbCommand(st, cn)
            ' OleDb binds ? placeholders by position, not by name, so these two parameters must
            ' stay in the table's column order.
            cmd.Parameters.AddWithValue("@vNo", CLng(vno.Text))
            cmd.Parameters.AddWithValue("@vDate", dDat.Text)
            r = cmd.ExecuteNonQuery
        Catch ex As Exception
            Throw

        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Clicking either combo reloads payTo from the full Ledger list, and lna too unless it was
    ''' narrowed to the deposit groups at load.
    ''' </summary>
    Public Sub payTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles payTo.Click, lna.Click
        Try
            st = "select * from Ledger  order by 2"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet()
            r = adp.Fill(ds1, "cha")
            ' True for every caption except the deposits one, which keeps the narrowed lna list
            ' from load intact.
            Dim allLna As Boolean = (Me.Text <> "Advance & Security Deposits")
            If allLna Then lna.Items.Clear()
            payTo.Items.Clear()
            For i As Integer = 0 To r - 1
                If allLna Then lna.Items.Add(ds1.Tables("cha").Rows(i)(1).ToString)
                payTo.Items.Add(ds1.Tables("cha").Rows(i)(1).ToString)
            Next

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the chosen ledger's group and nature from columns 2 and 3. Any exception, including a
    ''' failed query, shows the same fixed message.
    ''' </summary>
    Private Sub payTo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles payTo.SelectedIndexChanged
        Try
            st = "select * from Ledger where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Lname", payTo.Text)
            ds1 = New DataSet()
            r = adp.Fill(ds1, "cha")
            If r Then
                grp.Text = ds1.Tables("cha").Rows(0)(2).ToString
                gNat.Text = ds1.Tables("cha").Rows(0)(3).ToString
            Else
                MsgBox("Wrong Ledger.")
            End If
        Catch ex As Exception
            MsgBox("Opening Balance not set.")
        End Try
    End Sub

    ''' <summary>
    ''' Finds the bank by name and account number and copies its ID into idno. Column 2 holds the
    ''' account type, which picks a radio button and builds the ledger name used for the balance.
    ''' </summary>
    Private Sub toAcno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toAcno.SelectedIndexChanged
        Dim sql As String
        sql = "select * from BankMaster where BName=? and AcNo=?"
        adp = New OleDbDataAdapter(sql, cn)
        adp.SelectCommand.Parameters.AddWithValue("@BName", toBan.Text)
        adp.SelectCommand.Parameters.AddWithValue("@AcNo", toAcno.Text)
        Dim ds As New DataSet
        r = adp.Fill(ds, "cha")
        If r = False Then
            MsgBox("Bnak Data Not Valid.")
            Exit Sub
        End If
        idno.Text = ds.Tables("cha").Rows(0)(0).ToString
        ' For example, bank X with account 123 of type OD makes payTo "X-OD, 123". An unknown type
        ' leaves payTo unchanged, but the balance is still worked out below.
        If ds.Tables("cha").Rows(0)(2).ToString = "OD" Then
            rd1.Checked = True
            payTo.Text = toBan.Text & "-OD, " & toAcno.Text
        ElseIf ds.Tables("cha").Rows(0)(2).ToString = "C/A" Then
            rd2.Checked = True
            payTo.Text = toBan.Text & "-C/A, " & toAcno.Text
        Else
            MsgBox("A/C Type Not Given.")
        End If
        calBalance(payTo.Text)
    End Sub
    ''' <summary>
    ''' Computes the ledger balance as of dDat. It starts from the opening debit and credit, then
    ''' adds columns 5 and 6 of every row in table "L" plus the ledger ID dated on or before that
    ''' day. A ledger with ID 7 is read from L7.
    ''' </summary>
    Public Sub calBalance(ByVal le As String)
        Try
            Dim m, i As Integer
            Dim db, cr As Double
            m = LedgerId(le)
            If m = 0 Then
                MsgBox("Invalid Ledger.")
                Exit Sub
            End If
            db = LedgerOpenDebit(le)
            cr = LedgerOpenCredit(le)
            ' cdate converts the stored text dates on both sides, so the comparison and ordering
            ' work by date rather than alphabetically.
            st = "select * from L" & m & " where cdate(VDate) <= cdate(?) " & " order by cdate(VDate)"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@VDate", dDat.Text)
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            For i = 0 To r - 1
                db += Val(ds.Tables("cha").Rows(i)(5).ToString)
                cr += Val(ds.Tables("cha").Rows(i)(6).ToString)
            Next
            ' Worked case: opening debit 100, credit 0, and rows adding debit 50 and credit 30
            ' give toBal 120. A dAmt of 20 then leaves bal at 100.
            toBal.Text = db - cr
            bal.Text = Val(toBal.Text) - Val(dAmt.Text)
        Catch ex As Exception
            MsgBox("Error." & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Returns column 8 of the named ledger's first row as its opening debit. It returns 0 when no
    ''' row matches or the value is not numeric.
    ''' </summary>
    Public Function LedgerOpenDebit(ByVal ln As String) As Double
        Try
            st = "select * from Ledger  where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Lname", If(ln, ""))
            Dim ds As New DataSet()
            r = adp.Fill(ds, "cha")
            If r Then
                Return Val(ds.Tables("cha").Rows(0)(8).ToString)
            Else
                Return 0
            End If
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function
End Class
