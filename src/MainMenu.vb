' Serves as the application's main window: it checks the system date format and the software's
' expiry at load, shows a login dialog, and then acts as a launcher that opens the program's other
' forms from menu items and buttons. Load runs in a fixed order. The date-format check comes
' first, then initItem and loadTables, then the expiry check, then the modal login. Most buttons
' open a new CommonExp expense form and preset its caption, its ledger name and which options are
' visible. The Refresh menu item is the only handler here that touches the database, through the
' shared cn, st and cmd.
Imports System.Windows.Forms.Form
Imports System
Imports System.Data.OleDb
Public Class MainMenu

    Dim endDat As String

    ''' <summary>
    ''' Environment.Exit(0) ends the whole process at once, so open child forms are torn down
    ''' without their normal closing sequence.
    ''' </summary>
    Private Sub EXITToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXITToolStripMenuItem1.Click
        System.Environment.Exit(0)

    End Sub

    Private Sub COMPANYToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COMPANYToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Every failure in the first Try ends the process, so initItem, loadTables and the login
    ''' dialog run only when the current culture's date string passes all three checks.
    ''' </summary>
    Private Sub MainMenu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' The string comes from the current culture's date-and-time format (the time part is
            ' midnight), so what the checks below see depends on the Windows regional settings,
            ' not on the program.
            Dim d As String = Now.Date.ToString.ToLower

            ' Looks for fragments of English month names to reject cultures that write the month
            ' as text. "ma" covers both March and May, and "ju" covers June and July. Or evaluates
            ' every operand, and each operand lowercases the string again.
            If d.ToLower.Contains("ja") Or d.ToLower.Contains("fe") Or d.ToLower.Contains("ma") Or d.ToLower.Contains("apr") Or d.ToLower.Contains("ju") Or d.ToLower.Contains("au") Or d.ToLower.Contains("se") Or d.ToLower.Contains("oc") Or d.ToLower.Contains("no") Or d.ToLower.Contains("de") Then
                MsgBox("Mis-match Date Format. Change the Date Format 'dd-MM-yyyy'")
                Environment.Exit(0)
            ElseIf d.Contains("/") Then
                MsgBox("Wrong Date Format. Change the Date Format 'dd-MM-yyyy'")
                Environment.Exit(0)
            ElseIf d.Substring(8, 1) = " " Then
                MsgBox("Wrong Date Format. Change the Date Format 'dd-MM-yyyy'")
                Environment.Exit(0)
            End If

        Catch ex As Exception
            ' Substring throws when the date string is shorter than nine characters, and that case
            ' lands here too. Any exception in the check exits with the same message.
            MsgBox("Mis-match Date Format. Change the Date Format 'dd-MM-yyyy'")
            Environment.Exit(0)

        End Try

        ' These two calls run only after the date-format check has passed, and they come before
        ' the expiry check and the login.
        initItem()
        loadTables()

        Try
            Dim dt As Date = Date.Now
            ' Concatenates a four-digit year, a two-digit month and a two-digit day, and Long
            ' conversion turns the text into a number. Day 5 of month 3 contributes the digits
            ' 0305, so numeric order matches calendar order and plain >= comparisons work as date
            ' comparisons.
            Dim ds As Long = Format(dt.Year, "0000") & Format(DateTime.Now.Month, "00") & Format(DateTime.Now.Day, "00")
            ' The later threshold is tested first. Past it, the Developer form shows the expiry
            ' message and the process exits once that dialog closes.
            If ds >= 20260401 Then
                Dim dev As New Developer
                dev.mes.Text = "Software Has Been Expired. Renew Immediately."
                dev.ShowDialog()
                System.Environment.Exit(0)
            ElseIf ds >= 20260301 Then
                Dim dev As New Developer
                dev.mes.Text = "Software will be expired very soon. Renew Immediately."
                dev.ShowDialog()
            End If


            ' Shown modally with this form as owner, so the rest of this handler waits until the
            ' login dialog closes.
            Dim log As New login
            log.ShowDialog(Me)


        Catch ex As Exception
            ' An exception from the expiry dialogs or the login is only displayed. Load then
            ' finishes and the main menu stays open.
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub UserHandleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserHandleToolStripMenuItem.Click

    End Sub

    Private Sub SupportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportToolStripMenuItem.Click
        ' Opened without modeless ownership and without setting mes, unlike the expiry path in
        ' Load, so it shows whatever default text that label has.
        Dim dev As New Developer
        dev.Show()
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub DataBackupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataBackupToolStripMenuItem.Click
        ' Shown modally, so the main menu is blocked until the backup form closes.
        Dim ba As New backup
        ba.ShowDialog()
    End Sub

    Private Sub StockReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub SaleReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub DeliveryOrderHandleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeliveryOrderHandleToolStripMenuItem.Click
        ' Each click builds a new instance and shows it modelessly, so repeated clicks open
        ' several independent windows. The same holds for the other handlers that call Show.
        Dim dis As New BSdisplay
        dis.Show()
    End Sub

    ''' <summary>
    ''' Uses the shared connection cn and the shared st and cmd, so it must not run while another
    ''' routine holds cn open, or Open will fail.
    ''' </summary>
    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        Try
            cn.Open()
            ' The statement has no WHERE clause, so every row of PASSWORD gets useStatus 'n' at
            ' once.
            st = "update PASSWORD set useStatus='n'"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            MsgBox("Refreshing Done.")
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            ' Closing in Finally releases the connection even when Open or the update throws.
            ' Calling Close on a connection that never opened does not raise an error.
            cn.Close()
        End Try
    End Sub

    Private Sub VoucherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VoucherToolStripMenuItem.Click
        ' This item and AdviceListEntryOrEdit both open a fresh LedgerEntry form with no preset
        ' values.
        Dim vou As New LedgerEntry
        vou.Show()
    End Sub

    Private Sub ArrivalReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArrivalReportToolStripMenuItem.Click
        Dim arDis As New PLdisplay
        arDis.Show()
    End Sub

    Private Sub AdviceListEntryOrEditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdviceListEntryOrEditToolStripMenuItem.Click
        Dim ad As New LedgerEntry
        ad.Show()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Opens a Purchase form with its own defaults. Nothing is preset from here.
        Dim p As New Purchase
        p.Show()
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        Dim loa As New LoanEntry
        loa.Show()
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        ' The pattern shared by the expense buttons: create a CommonExp, invoke its load routine
        ' directly, then overwrite the caption, ti and lna, then Show. The explicit load call
        ' comes first so that these assignments are applied after it rather than before it.
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Internet Expenses"
        ' ti gets doubled ampersands when the name has one, because a Label with mnemonics enabled
        ' shows && as one literal &. The window title does not treat & specially, so Text keeps a
        ' single &.
        com.ti.Text = "Internet Expenses"
        ' lna holds the plain ledger name for the entry. It uses a single ampersand like the
        ' title.
        com.lna.Text = "Internet Expenses"
        com.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Vehicle Fare & Travelling"
        com.ti.Text = "Vehicle Fare && Travelling"
        com.lna.Text = "Vehicle Fare & Travelling"
        com.Show()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Mill Expenses"
        com.ti.Text = "Mill Expenses"
        com.lna.Text = "Mill Expenses"
        com.Show()
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Coolie Cartage"
        com.ti.Text = "Coolie Cartage"
        com.lna.Text = "Coolie Cartage"
        com.common.Visible = True
        com.Show()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Audit & Accounting Expenses"
        com.ti.Text = "Audit && Accounting Expenses"
        com.lna.Text = "Audit & Accounting Expenses"
        com.Show()
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Donation"
        com.ti.Text = "Donation"
        com.lna.Text = "Donation"
        com.Show()
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "News Paper & Magazine"
        com.ti.Text = "News Paper && Magazine"
        com.lna.Text = "News Paper & Magazine"
        com.Show()
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Miscellaneous Expenses"
        com.ti.Text = "Miscellaneous Expenses"
        com.lna.Text = "Miscellaneous Expenses"
        com.Show()
    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        Dim co As New CashReceive
        co.Show()
    End Sub

    Private Sub AdviseListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdviseListToolStripMenuItem.Click
        Dim cb As New CashBook
        cb.Show()
    End Sub

    Private Sub BankBookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BankBookToolStripMenuItem.Click
        Dim bb As New BankBook
        bb.Show()
    End Sub

    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Phone Expenses"
        com.ti.Text = "Phone Expenses"
        com.lna.Text = "Phone Expenses"
        com.Show()
    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Courier & Post Expenses"
        com.ti.Text = "Courier && Post Expenses"
        com.lna.Text = "Courier & Post Expenses"
        com.Show()
    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Loan Installment & Loan Interest"
        com.ti.Text = "Loan Installment && Loan Interest"
        ' Hides the payment choices with rd22 checked for the preset transfer, and the loan panel
        ' replaces the usual ledger entry.
        com.dche.Text = "Transfer"
        com.rd11.Visible = False
        com.rd22.Visible = False
        com.rd33.Visible = False
        com.rd22.Checked = True
        com.rdBank.Visible = False
        com.rdOD.Visible = False
        com.loan.Visible = True
        com.Show()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Cash Discount Receive"
        com.ti.Text = "Cash Discount Receive"
        com.lna.Text = "Cash Discount Receive"
        ' Hiding rd33 leaves only the other payment choices visible on this form.
        com.rd33.Visible = False
        com.Show()
    End Sub

    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        Dim exp As New CommonExp
        exp.CommonExp_Load(sender, e)
        exp.Text = "Fual Expenses"
        exp.ti.Text = "Fual Expenses"
        exp.lna.Text = "Fual Expenses"
        exp.Show()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Salary, Wages, Bonus & Advance"
        com.ti.Text = "Salary, Wages, Bonus && Advance"
        com.lna.Text = "Salary, Wages, Bonus & Advance"
        ' Salary mode: rdSal is selected and the salary panel is shown. rd11 and rd22 are hidden
        ' and rd33 is preselected, and the bank panel is hidden, so the entry starts on the rd33
        ' choice.
        com.rdSal.Checked = True
        com.salary.Visible = True
        com.rd11.Visible = False
        com.rd22.Visible = False
        com.rd33.Checked = True
        com.PanelBnk.Visible = False
        com.Show()
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Mess Expenses"
        com.ti.Text = "Mess Expenses"
        com.lna.Text = "Mess Expenses"
        com.Show()
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Refreshment Expenses"
        com.ti.Text = "Refreshment Expenses"
        com.lna.Text = "Refreshment Expenses"
        com.Show()
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Dim a As New CashReceive
        ' CashReceive is not given an explicit load call here. The payer, title and group are set
        ' on a new instance before Show, and the form's own Load runs afterwards.
        a.recFrom.Text = "Weigh Bridge"
        a.tit.Text = "Cash Receive from Weigh Bridge"
        a.grp.Text = "Indirect Incomes"
        a.Show()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Printing & Stationery"
        com.ti.Text = "Printing && Stationery"
        com.lna.Text = "Printing & Stationery"
        com.Show()
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Electric Expenses"
        com.ti.Text = "Electric Expenses"
        com.lna.Text = "Electric Expenses"
        com.Show()
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Staff Walfare"
        com.ti.Text = "Staff Walfare"
        com.lna.Text = "Staff Welfare"
        com.Show()
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Mill Repairs & Maintanence"
        com.ti.Text = "Mill Repairs && Maintanence"
        com.lna.Text = "Mill Repairs & Maintanence"
        com.Show()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Depreciation W/o"
        com.ti.Text = "Depreciation W/o"
        com.lna.Text = "Depreciation W/o"
        ' Depreciation is the one expense that makes the Depre control visible. Apart from that,
        ' it uses the plain CommonExp setup.
        com.Depre.Visible = True
        com.Show()
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Advance & Security Deposits"
        ' Here the ti header differs from the window title, and lna shows the group in angle
        ' brackets.
        com.ti.Text = "Payment To DC && Others"
        ' dche is relabelled Transfer, and rd11 and rd33 are hidden, which leaves rd22 as the
        ' visible payment choice.
        com.dche.Text = "Transfer"
        com.lna.Text = "<Advance & Deposits>"
        com.rd11.Visible = False
        com.rd33.Visible = False
        com.Show()
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "I.T.Advance"
        com.ti.Text = "I.T.Advance"
        ' Like the Advance button, this presets dche to Transfer, but it hides only rd33, so both
        ' rd11 and rd22 remain available.
        com.dche.Text = "Transfer"
        com.lna.Text = "I.T.Advance"
        com.rd33.Visible = False
        com.Show()
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Drawings"
        com.ti.Text = "Drawings"
        com.dche.Text = "Transfer"
        com.lna.Text = "Drawings"
        ' Drawings shows the common control in addition to the transfer label and hides rd33.
        com.common.Visible = True
        com.rd33.Visible = False
        com.Show()
    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "T.D.S."
        com.ti.Text = "T.D.S. Entry"
        com.dche.Text = "Transfer"
        com.lna.Text = "T.D.S."
        ' T.D.S. uses the same radio-button setup as the Advance & Security Deposits button: only
        ' rd22 stays visible.
        com.rd11.Visible = False
        com.rd33.Visible = False
        com.Show()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Insurance & Pollution Exp."
        com.ti.Text = "Insurance && Pollution Exp."
        ' lna is left empty, so no ledger name is preset for this entry.
        com.lna.Text = ""
        com.Show()
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        Dim bh As New BagHandle
        bh.Show()
    End Sub

    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        Dim bd As New BankDeposit
        ' The BankDeposit load routine is called directly before the texts are set, as with
        ' CommonExp. The other two BankDeposit buttons below skip this call and only adjust
        ' controls before Show.
        bd.BankDeposit_Load(sender, e)
        bd.Text = "Others Indirect Incomes"
        bd.recFrom.Text = "<Indirect Incomes Ledger>"
        bd.rd11.Visible = False
        bd.Show()
    End Sub

    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
    End Sub

    Private Sub LedgerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim led As New LedgerEntry
        led.Show()
    End Sub

    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        Dim exp As New CommonExp
        exp.CommonExp_Load(sender, e)
        exp.Text = "Payment for Sundry Creditors"
        exp.ti.Text = "Payment for Sundry Creditors"
        ' lna shows the group name in angle brackets, while lnagrp carries the bare group name.
        exp.lna.Text = "<Sundry Creditors>"
        exp.lnagrp.Text = "Sundry Creditors"
        exp.Show()
    End Sub

    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        Dim exp As New CommonExp
        exp.CommonExp_Load(sender, e)
        exp.Text = "Payment for Advance & Deposits"
        exp.ti.Text = "Payment for Advance && Deposits"
        exp.lna.Text = "<Advance & Deposits>"
        exp.lnagrp.Text = "Advance & Deposits"
        exp.Show()
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Mill Labour Work"
        com.ti.Text = "Mill Labour Work"
        com.lna.Text = "Mill Labour Work"
        com.Show()
    End Sub

    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        Dim ba As New CashWithdrawl
        ba.Show()
    End Sub

    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click
        Dim bd As New BankDeposit
        ' Hiding rd11 and checking rd22 starts the deposit on the rd22 option with no way back to
        ' rd11.
        bd.rd11.Visible = False
        bd.rd22.Checked = True
        bd.Show()
    End Sub

    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click
        Dim bh As New BankAccHandle
        bh.Show()
    End Sub

    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        Dim s As New SetOpening
        ' Shown modally, so no other main-menu action can start until SetOpening closes.
        s.ShowDialog()
    End Sub

    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click

        Dim pur As New PurchaseRice
        pur.Show()
    End Sub

    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Mill Bag Repair"
        com.ti.Text = "Mill Bag Repair"
        com.lna.Text = "Mill Bag Repair"
        com.Show()
    End Sub

    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Payment To Party"
        com.ti.Text = "Payment To Party"
        ' lna is left empty and only the group is preset, so the party must be chosen on the form.
        ' PayPrint is made visible only from this button.
        com.lna.Text = ""
        com.lnagrp.Text = "Sundry Creditors"
        com.PayPrint.Visible = True
        com.rd33.Visible = False
        com.Show()
    End Sub

    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button48.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "OT & Extra Labour Expense"
        com.ti.Text = "OT && Extra Labour Expense"
        com.lna.Text = "OT & Extra Labour Expense"
        com.Show()
    End Sub

    Private Sub Button11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Electricity Duty"
        com.ti.Text = "Electricity Duty"
        com.lna.Text = "Electricity Duty"
        com.Show()
    End Sub

    Private Sub Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button49.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "EPF Expenses"
        com.ti.Text = "EPF Expenses"
        com.lna.Text = "EPF Expenses"
        com.Show()
    End Sub

    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
    End Sub

    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button51.Click
    End Sub

    Private Sub Button52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button52.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Mutia Expenses"
        com.ti.Text = "Mutia Expenses"
        com.lna.Text = "Mutia Expenses"
        com.Show()
    End Sub

    Private Sub Button54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button54.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Electrical Installation A/C"
        com.ti.Text = "Electrical Installation A/C"
        com.lna.Text = "Electrical Installation A/C"
        com.Show()
    End Sub

    Private Sub Button55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button55.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Office Expenses"
        com.ti.Text = "Office Expenses"
        com.lna.Text = "Office Expenses"
        com.Show()
    End Sub

    Private Sub Button56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button56.Click
        Dim sal As New SaleOthers
        sal.Show()
    End Sub

    Private Sub Button53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button53.Click
        Dim gat As New GatePassToday
        gat.Show()
    End Sub

    Private Sub Button57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button57.Click
        Try
            ' A relative file name resolves against the current working directory. Every exception
            ' from Process.Start, not only a missing file, shows the same message.
            Process.Start("StockTrakingSoftware.exe")
        Catch ex As Exception
            MsgBox("File Not Found.")
        Finally
        End Try
    End Sub

    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        Try
            ' Launches a separate executable in the same way as Button57, with the same catch-all
            ' message.
            Process.Start("MillStock.exe")
        Catch ex As Exception
            MsgBox("File Not Found.")
        Finally

        End Try
    End Sub

    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        Dim rb As New riceBill
        rb.Show()
    End Sub

    Private Sub Button58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button58.Click
        Dim btb As New BankToBankTranfer
        btb.Show()
    End Sub

    Private Sub DayBookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DayBookToolStripMenuItem.Click
        Dim DB As New DayBook
        DB.Show()
    End Sub

    Private Sub Button61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button61.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Weight and Equipment"
        com.ti.Text = "Weight and Equipment"
        com.lna.Text = "Weight and Equipment"
        com.Show()
    End Sub

    Private Sub Button59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button59.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Cash Discount Payment"
        com.ti.Text = "Cash Discount Payment"
        com.lna.Text = "Cash Discount Payment"
        com.rd33.Visible = False
        com.Show()
    End Sub

    Private Sub Button62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button62.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Tax & Licence"
        com.ti.Text = "Tax && Licence"
        com.lna.Text = "Tax & Licence"
        ' Tax & Licence is the only expense here that makes the tax control visible.
        com.tax.Visible = True
        com.Show()
    End Sub

    Private Sub Button63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button63.Click
        Dim com As New CommonExp
        com.CommonExp_Load(sender, e)
        com.Text = "Bank Charges & Interest"
        com.ti.Text = "Bank Charges && Interest"
        com.lna.Text = "Bank Charges & Interest"
        com.Show()
    End Sub

    Private Sub Button64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button64.Click
        Dim bd As New BankDeposit
        ' This variant hides rd22 and the source-bank panel, unlike Button43, which hides rd11 and
        ' keeps rd22 checked.
        bd.rd22.Visible = False
        bd.PanelBankFrom.Visible = False
        bd.Show()
    End Sub

    Private Sub CashToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CashToolStripMenuItem.Click
        Dim d As New DailySheetCash
        d.Show()
    End Sub

    Private Sub SaleJournalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaleJournalToolStripMenuItem.Click
        Dim sal As New SaleOthers
        ' Sale Journal opens SaleOthers with rd11, rd22 and both bank panels hidden, whereas
        ' Button56 opens it with everything visible.
        sal.rd22.Visible = False
        sal.rd11.Visible = False
        sal.PanelBankto.Visible = False
        sal.PanelBnk.Visible = False
        sal.Show()
    End Sub

    Private Sub RiceOthersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RiceOthersToolStripMenuItem.Click
        Dim pur As New PurchaseRice
        ' PurchaseRice opened from this menu hides rd11, rd22 and the destination-bank panel.
        ' Button45 opens it unchanged.
        pur.rd22.Visible = False
        pur.rd11.Visible = False
        pur.PanelBankto.Visible = False
        pur.Show()
    End Sub

    Private Sub PaddyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaddyToolStripMenuItem.Click
    End Sub

    Private Sub BankToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BankToolStripMenuItem.Click
        Dim b As New DailySheetBank
        b.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The local variable shares its name with the form type. Within this method, the name
        ' refers to the variable.
        Dim stock As New stock
        stock.Show()
    End Sub

    Private Sub Button65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button65.Click
        ' Opens a new TransferQ window modelessly with no preset values.
        Dim t As New TransferQ
        t.Show()
    End Sub
End Class
