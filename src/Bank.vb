''' <summary>
''' Works as a menu form in which each button creates a new instance of another form and shows it.
''' Buttons 7 and 4 reuse the BankDeposit and CommonExp forms for other purposes: they call the
''' target's Load handler directly, then change its captions and which controls are visible before
''' showing it.
''' </summary>
Public Class Bank

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim bnkdep As BankDeposit
        bnkdep = New BankDeposit
        ' Show is non-modal, so each click opens another independent window without blocking this
        ' menu.
        bnkdep.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim bnkdep As CashWithdrawl
        bnkdep = New CashWithdrawl
        bnkdep.Show()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim bnkdep As BankAccHandle
        bnkdep = New BankAccHandle
        bnkdep.Show()

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim bnkdep As Invest
        bnkdep = New Invest
        bnkdep.Show()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim bnkdep As BankDeposit
        bnkdep = New BankDeposit
        ' The Load handler runs explicitly here, so its setup happens before the captions and
        ' visibility below are changed.
        bnkdep.BankDeposit_Load(sender, e)
        bnkdep.Text = "Interest  on Deposits"
        bnkdep.recFrom.Text = "Interest  on Deposits"
        bnkdep.FD.Visible = True
        bnkdep.rd11.Visible = False
        bnkdep.Show()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim bnkdep As CommonExp
        bnkdep = New CommonExp
        bnkdep.CommonExp_Load(sender, e)
        bnkdep.Text = "Bank Charges & OD Interest"
        ' A control caption treats a single & as a mnemonic marker, so && is needed to display a
        ' literal ampersand; the window title above needs only one.
        bnkdep.ti.Text = "Bank Charges && OD Interest"
        bnkdep.dche.Text = "Transfer"
        bnkdep.rd11.Visible = False
        bnkdep.rd22.Visible = False
        bnkdep.rd33.Visible = False
        bnkdep.rdLoan.Visible = False
        bnkdep.rdInt.Visible = False
        bnkdep.loan.Visible = True
        bnkdep.Show()
    End Sub
End Class
