''' <summary>Profit &amp; loss and balance sheet: PLdisplay and BSdisplay.</summary>
Public Class PLBSTests
    ''' <summary>
    ''' Module1.Type is cleared so the "PL" and "BS" checks see only what this test's forms set.
    ''' </summary>
    Public Sub New()
        FreshDb()
        Module1.Type = ""
    End Sub

    ''' <summary>
    ''' Columns can be given by name or by index. String.Join calls ToString on each value, so a
    ''' DBNull column yields an empty field; that is why some expected strings end in "|".
    ''' </summary>
    Private Shared Function J(ByVal row As DataRow, ByVal ParamArray cols() As Object) As String
        Return String.Join("|", cols.Select(Function(c) row(c)))
    End Function


    ''' <summary>
    ''' Adds one Dr Journal voucher, dated 01-05-2025 with remark "x", to ledger table L&lt;id&gt;.
    ''' Because the id is concatenated into the SQL, that table must already exist.
    ''' </summary>
    Private Shared Sub Post(ByVal id As Integer, ByVal vNo As Integer, ByVal debit As Double, ByVal credit As Double)
        Exec("insert into L" & id & " values(?,'01-05-2025','Dr','x','Journal',?,?,'')", vNo, debit, credit)
    End Sub

    ''' <summary>
    ''' Ledgers with vouchers and the two stock sources. Opening stock 50 + 6, sales 100 + 20, carriage
    ''' 400 + 4 (quavivia) + 6 (RationAddi's dealer memos), closing stock 30 + 2.
    ''' </summary>
    Private Shared Sub Books()
        ' Of the seeded direct expenses only Mill Expenses stays, so the P&L's slots read simply.
        Exec("delete from Ledger where gName='Direct Expenses' and IDno<>8")
        ' Ledger 48 gets 300 + 200 = 500, which the P&L shows as Purchase 500.
        Post(48, 1, 300, 0)
        Post(48, 2, 200, 0)
        Post(8, 3, 70, 0)                   ' Mill Expenses
        Post(3, 4, 0, 50)                   ' Purchase Return
        MakeLedger(60, "Commission", "Direct Incomes", "")
        ' The 30 credit on the new direct income becomes by4 Commission 30.
        Post(60, 5, 0, 30)
        Post(6, 6, 20, 0)                   ' Internet Expenses
        Post(4, 7, 0, 15)                   ' Weigh Bridge
        ' One indirect expense against two indirect incomes: the second income still gets its row.
        Exec("delete from Ledger where gName='Indirect Expenses' and IDno<>6")
        ' The indirect incomes are Weigh Bridge 15 and this 10; Internet Expenses 20 is the only
        ' indirect expense left.
        Post(15, 8, 0, 10)                  ' Cash Discount Receive
        ' Each FreshDsn call names a data source and the rows seeded into it. The P&L reads
        ' opening stock, closing stock and part of the carriage from these two sources.
        FreshDsn("quavivia", "insert into Commo values('Rice',10,5)", "insert into MemoMaster values(1,'K')",
                 "insert into MemoItem values(1,4,25)", "insert into dealer values('K')", "insert into RateDealer values('K',1,0,0)",
                 "insert into DoMaster values('D1','G1')", "insert into DoQtyLifted values('D1',100)",
                 "insert into RateGodown values('G1',2,1,1)", "insert into CommoStockTemp values('Rice',3)")
        FreshDsn("RationAddi", "insert into Commo values('Wheat',2,3)", "insert into MemoMaster values(1,'K')",
                 "insert into MemoItem values(1,2,10)", "insert into dealer values('K')", "insert into RateDealer values('K',3,0,0)",
                 "insert into CommoStockTemp values('Wheat',1)")
    End Sub

    ''' <summary>
    ''' Both statement forms must build the same PLToByMaster and PLToByItem rows, so one check
    ''' serves both tests.
    ''' </summary>
    Private Shared Sub AssertPL(ByVal boxes As MsgBoxes)
        Assert.Equal("", boxes.All)
        Dim m = Rows("select * from PLToByMaster")(0)
        ' Traced: Opening Stock 56 = 50 + 6, Purchase 500 from L48, Carriage Inward 410 = 400 + 4
        ' + 6, and Mill Expenses 70. The empty to5 gives the trailing "|".
        Assert.Equal("Opening Stock|56|Purchase|500|Carriage Inward|410|Mill Expenses|70|",
                     J(m, "to1", "to1amt", "to2", "to2amt", "to3", "to3amt", "to4", "to4amt", "to5"))
        ' Traced: Sales 120 = 100 + 20, Purchase Return 50 from L3's credit, Closing Stock 32 = 30
        ' + 2, and Commission 30.
        Assert.Equal("Sales|120|Purchase Return|50|Closing Stock|32|Commission|30|",
                     J(m, "by1", "by1amt", "by2", "by2amt", "by3", "by3amt", "by4", "by4amt", "by5"))
        Dim items = Rows("select * from PLToByItem order by toLeg")
        ' Ordering by toLeg puts the row with an empty expense first. Weigh Bridge 15 sits there
        ' against a 0 expense, while Internet Expenses 20 pairs with Cash Discount Receive 10.
        Assert.Equal("|0|Weigh Bridge|15 Internet Expenses|20|Cash Discount Receive|10", J(items(0), 1, 2, 3, 4) & " " & J(items(1), 1, 2, 3, 4))
        ' Two print rows carry the master amounts Purchase 500 and Sales 120, the same count as
        ' the item rows here.
        Assert.Equal(2L, Scalar("select count(*) from PLpint where to2amt=500 and by1amt=120"))
        Assert.Equal("PL", Module1.Type)
        Assert.Contains(Application.OpenForms.Cast(Of Form), Function(x) TypeOf x Is RepotPRINT)
    End Sub

    <Fact>
    Public Sub BalanceSheetFormDisplaysProfitAndLoss()
        Books()
        Using boxes As New MsgBoxes
            Dim f = Open(Of BSdisplay)()
            Click(f, "disp")
            AssertPL(boxes)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ProfitAndLossFormSavesPrintsAndRemoves()
        Books()
        Using boxes As New MsgBoxes
            Dim f = Open(Of PLdisplay)()
            ' In PLdisplay the button named BalSheet is the one that builds the P&L.
            Click(f, "BalSheet")
            AssertPL(boxes)
            ' remov empties PLpint and resets the row counter co to "0".
            Click(f, "remov")
            Assert.Equal(0L, Scalar("select count(*) from PLpint"))
            Assert.Equal("0", f.co.Text)
            f.Close()
        End Using
    End Sub

    ''' <summary>Both statements have four slots for other direct expenses and incomes: five of each fill them and stop.</summary>
    <Fact>
    Public Sub DirectLedgersPastTheFourSlotsAreLeftOut()
        Books()
        ' Mill Expenses and Commission already fill one slot each. Four more of each make five, so
        ' to4 to to7 hold Mill Expenses and Expense 62 to 64, by4 to by7 hold Commission and
        ' Income 62 to 64, and the 65s are dropped.
        For id = 62 To 65
            MakeLedger(id, "Expense " & id, "Direct Expenses", "")
            MakeLedger(id + 10, "Income " & id, "Direct Incomes", "")
        Next
        Using boxes As New MsgBoxes
            Dim pl = Open(Of PLdisplay)()
            Click(pl, "BalSheet")
            Dim bs = Open(Of BSdisplay)()
            Click(bs, "disp")
            Assert.Equal("", boxes.All)
            Assert.Equal("Expense 64|Income 64", J(Rows("select * from PLToByMaster")(0), "to7", "by7"))
        End Using
    End Sub

    <Fact>
    Public Sub BalanceSheetSavesResetsAndRemoves()
        MakeLedger(61, "Term Loan", "Secured Loans", "")
        ' Credit 1100 less debit 100 leaves 1000, which lAmt shows once Term Loan is picked.
        Post(61, 1, 100, 1100)
        Using boxes As New MsgBoxes
            Dim f = Open(Of BSdisplay)()
            f.lAc.SelectedItem = "Term Loan"
            Assert.Equal("1000", f.lAmt.Text)
            Click(f, "LoanAdd")
            f.OutAc.Text = "Creditor" : f.OutAmt.Text = "200" : Click(f, "LiabAdd")
            f.SecAc.Text = "Deposits" : f.SecAmt.Text = "90" : Click(f, "DepoAdd")
            f.BankAc.Text = "Bank" : f.BankAmt.Text = "400" : Click(f, "BankAdd")
            f.cBal.Text = "5000" : f.SCAmt.Text = "300" : f.gstAmt.Text = "40" : f.CloseAmt.Text = "700" : f.SDAmt.Text = "60"
            Click(f, "BalSheet")
            Dim b = Rows("select * from BSpint")
            Assert.Equal(1, b.Count)
            ' The index list picks, in order: cBal, the loan, SCAmt, the liability, the deposit,
            ' gstAmt, CloseAmt, SDAmt and the bank from the single saved row.
            Assert.Equal("5000|Term Loan|1000|300|Creditor|200|Deposits|90|40|700|60|Bank|400",
                         J(b(0), 1, 2, 3, 11, 12, 13, 62, 63, 71, 73, 75, 76, 77))
            Assert.Equal("BS", Module1.Type)
            Assert.Contains(Application.OpenForms.Cast(Of Form), Function(x) TypeOf x Is RepotPRINT)

            ' LoanRemo clears both the BSLoan table and the grid's "cha" table.
            Click(f, "LoanRemo")
            Assert.Equal(0L, Scalar("select count(*) from BSLoan"))
            Assert.Equal(0, CType(f.dg2.DataSource, DataSet).Tables("cha").Rows.Count)
            f.cBal.Text = "0"
            ' reset brings back the saved sheet. cBal returns to 5000 although it was set to 0,
            ' and the Term Loan row reappears in BSLoan.
            Click(f, "reset")
            Assert.Equal("5000", f.cBal.Text)
            Assert.Equal(1L, Scalar("select count(*) from BSLoan where Ledger='Term Loan' and Amount=1000"))
            ' The handler is invoked directly with a null sender. Clicking row 0 of dg3 loads the
            ' saved liability back into its two fields.
            f.GetType().GetMethod("dg3_CellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {Nothing, New DataGridViewCellEventArgs(0, 0)})
            Assert.Equal({"Creditor", "200"}, {f.OutAc.Text, f.OutAmt.Text})

            ' remov deletes the saved sheet and raises no message.
            Click(f, "remov")
            Assert.Equal(0L, Scalar("select count(*) from BSpint"))
            Assert.Equal("", boxes.All)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ProfitAndLossListsAddPickRemoveAndReset()
        Post(8, 1, 70, 0)                   ' Mill Expenses
        Post(4, 2, 0, 15)                   ' Weigh Bridge
        Using boxes As New MsgBoxes
            Dim f = Open(Of PLdisplay)()
            ' Picking a ledger fills the amount from its balance: Weigh Bridge's credit of 15
            ' shows as "15".
            f.BankAc.SelectedItem = "Weigh Bridge"
            Assert.Equal("15", f.BankAmt.Text)
            f.costAc.SelectedItem = "Mill Expenses"
            Assert.Equal("70", f.costAmt.Text)
            Click(f, "CostAdd")
            Assert.Equal(1L, Scalar("select count(*) from PLCost where Ledger='Mill Expenses' and Amount=70"))
            Assert.Equal("Mill Expenses", f.dg2.Rows(0).Cells(0).Value)
            ' reset clears only the two entry fields. The PLCost row stays, which is why CostRemo
            ' still finds it below.
            Click(f, "reset")
            Assert.Equal({"", ""}, {f.costAc.Text, f.costAmt.Text})
            f.GetType().GetMethod("dg2_CellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {Nothing, New DataGridViewCellEventArgs(0, 0)})
            Assert.Equal({"Mill Expenses", "70"}, {f.costAc.Text, f.costAmt.Text})
            ' CostRemo removes the entry just loaded by the cell click, leaving both the table and
            ' the grid empty.
            Click(f, "CostRemo")
            Assert.Equal(0L, Scalar("select count(*) from PLCost"))
            Assert.Equal(0, CType(f.dg2.DataSource, DataSet).Tables("cha").Rows.Count)
            Assert.Equal("", boxes.All)
            f.Close()
        End Using
    End Sub
End Class
