''' <summary>The expense and payment vouchers, opened as the main menu's expense buttons open them.</summary>
Public Class CommonExpTests
    ''' <summary>
    ''' A new instance for each fact gives each test a fresh database.
    ''' </summary>
    Public Sub New()
        FreshDb()
        ' The main menu loads the table list before any button opens a form.
        loadTables()
    End Sub

    ''' <summary>As the main menu's expense buttons: the load routine, the presets, then Show.</summary>
    Private Function OpenExpense(ByVal ledger As String, Optional ByVal preset As Action(Of CommonExp) = Nothing) As CommonExp
        ' Load runs first, and the caption, ti and lna all take the ledger name. The preset runs
        ' before Show, so the panels it shows or hides are already set when the form first
        ' appears.
        Dim f As New CommonExp
        f.CommonExp_Load(Nothing, EventArgs.Empty)
        f.Text = ledger
        f.ti.Text = ledger
        f.lna.Text = ledger
        If preset IsNot Nothing Then preset(f)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Sub Raise(ByVal f As Form, ByVal handler As String)
        ' The handler is found by name and called with the form as sender and EventArgs.Empty;
        ' DoEvents lets queued messages run before the test goes on.
        f.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(f, {f, EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' rd11 chooses cash payment. The form is returned even when the save is refused, so callers
    ''' can read the messages.
    ''' </summary>
    Private Function CashVoucher(ByVal ledger As String, ByVal amount As String, Optional ByVal preset As Action(Of CommonExp) = Nothing) As CommonExp
        Dim f = OpenExpense(ledger, preset)
        f.rd11.PerformClick()
        f.dAmt.Text = amount
        Click(f, "save")
        Return f
    End Function

    <Fact>
    Public Sub CashExpensePostsUnderLedgerAndCash()
        Using boxes As New MsgBoxes
            Dim f = CashVoucher("Internet Expenses", "500")
            Assert.Equal("", boxes.All)
            Dim vno = f.vno.Text
            Assert.Equal(1, Rows("select * from Voucher where vNo=?", vno).Count)
            Dim under = Rows("select * from L6 where vNo=?", vno)(0)
            ' Columns are read by position in the L table layout: 2 DrCr, 3 Lname, 4 vType, 5
            ' Debit, 6 Credit. The expense's table gets a Cr row naming Cash with 500 in Debit.
            Assert.Equal({"Cr", "Cash", "Payment", "500", "0"}, {under(2), under(3), under(4), under(5), under(6)}.Select(Function(x) x.ToString()))
            Dim cash = Rows("select * from L1 where vNo=?", vno)(0)
            ' Table L1 mirrors it with a Dr row naming the expense with 500 in Credit, and totD
            ' totals 500.00.
            Assert.Equal({"Dr", "Internet Expenses", "0", "500"}, {cash(2), cash(3), cash(5), cash(6)}.Select(Function(x) x.ToString()))
            Assert.Equal("500.00", f.totD.Text)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub BankPaymentWritesBankItemAndLowersBalance()
        Using boxes As New MsgBoxes
            Dim b = Open(Of BankAccHandle)()
            b.bna.Text = "State Bank"
            b.bacno.Text = "1234"
            b.rd2.Checked = True
            b.toBal.Text = "10000"
            Click(b, "Save")
            b.Close()
            Dim f = OpenExpense("Phone Expenses")
            f.rd22.PerformClick()
            Raise(f, "toBan_Click")
            f.toBan.SelectedIndex = 0
            f.toAcno.SelectedIndex = 0
            ' Picking the account shows its opening balance of 10000.
            Assert.Equal("10000", f.toBal.Text)
            f.dDat.Value = New Date(2025, 5, 10)
            f.dche.Text = "UTR77"
            f.dAmt.Text = "700"
            Click(f, "save")
            Dim bank = Rows("select * from BankItem")
            ' The BankItem row keeps the form's idno and voucher, the cheque reference, the bank
            ' and the voucher date as dd-MM-yyyy text.
            Assert.Equal({f.idno.Text, f.vno.Text, "UTR77", "State Bank", "10-05-2025"}, bank(0).ItemArray.Select(Function(x) x.ToString()))
            Raise(f, "toAcno_SelectedIndexChanged")
            ' Raising the account handler again rereads the balance: 10000 less the 700 paid is
            ' 9300.
            Assert.Equal("9300", f.toBal.Text)
            Assert.Equal("Bank Successfully Created", boxes.All)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub LoanInterestFromTheMainMenuPostsTheAmountGiven()
        Using boxes As New MsgBoxes
            MakeLedger(60, "Bank Loan", "Loan", "Liabilities")
            Dim b = Open(Of BankAccHandle)()
            b.bna.Text = "State Bank"
            b.bacno.Text = "1234"
            b.rd2.Checked = True
            b.toBal.Text = "10000"
            Click(b, "Save")
            b.Close()
            Dim menu As New MainMenu
            ' Button30 opens the expense form itself, so the form is found among the open forms.
            Raise(menu, "Button30_Click")
            Dim f = Application.OpenForms.OfType(Of CommonExp)().Single()
            f.rdInt.PerformClick()
            ' Clicking the ledger box reloads it with every ledger, "Loan Interest" among them.
            Raise(f, "payTo_Click")
            f.lna.SelectedItem = "Bank Loan"
            f.dAmt.Text = "2500"
            Raise(f, "toBan_Click")
            f.toBan.SelectedIndex = 0
            f.toAcno.SelectedIndex = 0
            Click(f, "save")
            Assert.Equal("Bank Successfully Created", boxes.All)
            ' LoanInterestItem names the loan ledger and the 2500. Under the same voucher, table
            ' L40 is debited 2500 and the bank's table is credited 2500.
            Assert.Equal("Bank Loan|2500", String.Join("|", Rows("select LoanLedger, Amount from LoanInterestItem")(0).ItemArray))
            Dim bank = Scalar("select IdNo from BankMaster")
            Assert.Equal("2500|0", String.Join("|", Rows("select Debit, Credit from L40 where vNo=?", f.vno.Text)(0).ItemArray))
            Assert.Equal("0|2500", String.Join("|", Rows("select Debit, Credit from L" & bank & " where vNo=?", f.vno.Text)(0).ItemArray))
            f.Close()
            ' The menu was built but never shown; Dispose frees it.
            menu.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub SalaryVoucherShowsInSalaryReport()
        Using boxes As New MsgBoxes
            Module1.cn.Open()
            For Each q In {"insert into Ledger values(60,'Ramesh','Staff','Liabilities','0','','Bankura','01-04-2025',0,0,'')",
                             "create table L60 (vNo number primary key, vDate Text, DrCr Text, Lname Text, vType Text, Debit number, Credit number, Remark Text)"}
                ' The command type is resolved by name from the program's own assembly. The staff
                ' ledger row and its L60 table, in the L table layout, go through Module1.cn,
                ' which is opened and closed around the loop.
                Activator.CreateInstance(GetType(Module1).Assembly.GetType("System.Data.OleDb.OleDbCommand"), q, Module1.cn).ExecuteNonQuery()
            Next
            Module1.cn.Close()
            ' Button1 of the main menu.
            Dim f = OpenExpense("Salary, Wages, Bonus & Advance", Sub(c)
                                                                      c.rdSal.Checked = True
                                                                      c.salary.Visible = True
                                                                      c.rd11.Visible = False
                                                                      c.rd22.Visible = False
                                                                      c.rd33.Checked = True
                                                                      c.PanelBnk.Visible = False
                                                                  End Sub)
            f.rd33.PerformClick()
            ' Cnam_Click loads the staff names; month index 0 is the first entry in cMon.
            Raise(f, "Cnam_Click")
            f.cnam.SelectedItem = "Ramesh"
            f.cMon.SelectedIndex = 0
            f.dAmt.Text = "9000"
            Click(f, "save")
            Assert.Equal("", boxes.All)
            Dim item = Rows("select EName, Address, forMonth, PayFor from BonusSalaryItem where vNo=?", f.vno.Text)(0)
            ' The BonusSalaryItem row takes the name and address from the Ledger row, the chosen
            ' month and 'Salary', and the staff member's table gets one posting.
            Assert.Equal({"Ramesh", "Bankura", f.cMon.Items(0), "Salary"}, item.ItemArray)
            Assert.Equal(1, Rows("select * from L60 where vNo=?", f.vno.Text).Count)
            Click(f, "print")
            Assert.Equal("", boxes.All)
            Dim report = Application.OpenForms.OfType(Of RepotPRINT)().Single()
            ' The salary report joins name and address with '*' in its vType column.
            Assert.Equal("Ramesh*Bankura", report.CRV1.Rows(0).Cells("vType").Value)
            report.Close()
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub DeleteTransactionRemovesEveryRowOfTheVoucher()
        Using boxes As New MsgBoxes
            ' Button27 of the main menu: Drawings, with the common panel.
            Dim f = OpenExpense("Drawings", Sub(c) c.common.Visible = True)
            f.rd11.PerformClick()
            f.comNa.Text = "Owner"
            f.dAmt.Text = "300"
            Click(f, "save")
            Dim vno = f.vno.Text
            ' The common panel's name is saved as a commonItem row under the voucher.
            Assert.Equal(1, Rows("select * from commonItem where vNo=?", vno).Count)
            Click(f, "dele")
            ' The delete clears the voucher from Voucher, commonItem, L38 and L1.
            For Each t In {"Voucher", "commonItem", "L38", "L1"}
                Assert.Equal(0, Rows("select * from " & t & " where vNo=?", vno).Count)
            Next
            Assert.Contains("Successfully Deleted.", boxes.All)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PayPrintPrintsOnePage()
        Using boxes As New MsgBoxes
            Dim f = CashVoucher("Donation", "1250")
            ' The program's printer stand-in, by name, as Helpers reaches its OleDb stand-in.
            Dim pages = GetType(Module1).Assembly.GetType("System.Drawing.Printing.PrintDocument").GetProperty("PagesPrinted")
            Dim before = pages.GetValue(Nothing)
            Click(f, "PayPrint")
            Assert.Equal(before + 1, pages.GetValue(Nothing))
            ' The voucher prints the amount in words, with double spaces between the parts.
            Assert.Contains("One Thousand  Two Hundred  Fifty", boxes.All)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ExpenseWithoutAmountOrLedgerIsRefused()
        Using boxes As New MsgBoxes
            CashVoucher("Donation", "").Close()
            CashVoucher("", "100").Close()
            ' A shown detail panel with its name left empty stops the save before the voucher.
            CashVoucher("Donation", "100", Sub(f) f.common.Visible = True).Close()
            ' Worked: no amount, then no ledger, then an empty name in the shown panel each give
            ' one message, in that order, and no voucher is written.
            Assert.Equal("Empty Ledger or Amount. | 'Under-Ledger' Box is Empty. | Name Not Selected.", boxes.All)
            Assert.Equal(0, Rows("select * from Voucher").Count)
        End Using
    End Sub
End Class
