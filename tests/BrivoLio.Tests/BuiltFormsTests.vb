''' <summary>The jobs of the built forms: bags, bank accounts and deposits, the books, cash receipts, the gate pass and stock.</summary>
Public Class BuiltFormsTests
    ''' <summary>
    ''' xUnit makes a new instance for each fact, so each test gets a fresh database and a freshly
    ''' read table list.
    ''' </summary>
    Public Sub New()
        FreshDb()
        ' MainMenu_Load reads the table list at start; the delete loops walk it.
        Module1.loadTables()
    End Sub

    ''' <summary>Runs a form's event handler by name, as its control would.</summary>
    Private Shared Sub Run(ByVal f As Form, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        ' The handler is found by name among the public and non-public instance methods and called
        ' with the form as sender. A null e becomes EventArgs.Empty, and DoEvents lets queued
        ' window messages run before the test asserts.
        f.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(f, {f, If(e, EventArgs.Empty)})
        Application.DoEvents()
    End Sub

    ''' <summary>The rows the open report shows; the report is closed.</summary>
    Private Shared Function Report() As DataTable
        ' Single throws unless exactly one report is open, so each print must be followed by one
        ' call here, which closes the report. The DataTable read from it is still used after the
        ' close.
        Dim rp = Application.OpenForms.OfType(Of RepotPRINT)().Single()
        Report = CType(rp.CRV1.DataSource, DataTable)
        rp.Close()
    End Function

    <Fact>
    Public Sub BagPurchaseSavesUpdatesShowsCountsAndDeletes()
        Using boxes As New MsgBoxes
            Dim f = Open(Of BagHandle)()
            ' rNo starts at 1 on a fresh database.
            Assert.Equal("1", f.rNo.Text)
            Click(f, "saveMaster")
            ' Saving without a party is refused with a message that names the empty box.
            Assert.Contains("'Issue To / Purchase From'", boxes.All)
            f.Trd2.Checked = True
            ' With the party list loaded, Cash keeps its mode and ledger.
            Run(f, "rBuy_Click")
            f.rd11.PerformClick()
            Assert.Equal({"True", "Cash"}, {CStr(f.rd11.Checked), f.lna.Text})
            f.rd11.Checked = True
            f.lna.Text = "Cash"
            f.rBuy.Text = "BAGS"
            f.rdat.Value = New Date(2026, 12, 10)
            f.cnam.Text = "RICE"
            f.TyNa.Text = "Jute"
            f.bag.Text = "40"
            f.drat.Text = "12.5"
            f.damt.Text = "500.00"
            Click(f, "saveMaster")
            ' Worked: 40 bags bought for cash land as a Purchase of 40 under voucher 1, and the
            ' day's stockBAG production becomes 40. The 500 is credited in L1 and debited in L2
            ' under the same voucher.
            Assert.Equal({"Purchase", "40", "1"}, {Scalar("select TranType from Bag"), CStr(Scalar("select Bags from Bag")), CStr(Scalar("select VNo from Bag"))})
            Assert.Equal("40", CStr(Scalar("select Production from stockBAG where SDate='10-12-2026'")))
            Assert.Equal("500", CStr(Scalar("select Credit from L1 where vNo=1")))
            Assert.Equal("500", CStr(Scalar("select Debit from L2 where vNo=1")))
            ' Update: the old entry is taken back and saved anew.
            f.bag.Text = "50"
            f.damt.Text = "625.00"
            Click(f, "updat")
            ' Production reads 50, not 90, and L1 shows 625 with still only one voucher, so the
            ' update removes the old rows before saving the new ones.
            Assert.Equal("50", CStr(Scalar("select Production from stockBAG where SDate='10-12-2026'")))
            Assert.Equal("625", CStr(Scalar("select Credit from L1 where vNo=1")))
            Assert.Equal(1, Rows("select * from Voucher").Count)
            ' A locked entry is not deleted, so the update saves nothing anew.
            Dim mode = Scalar("select PayMode from Bag")
            Exec("update Bag set PayMode='lock'")
            Click(f, "updat")
            Assert.Equal({1, 1}, {Rows("select * from Bag").Count, Rows("select * from Voucher").Count})
            ' The original mode is put back so that the later delete is not blocked.
            Exec("update Bag set PayMode=?", mode)
            f.dp1.Value = New Date(2026, 12, 1)
            f.dp2.Value = New Date(2026, 12, 31)
            Click(f, "print")
            Assert.Equal("1", f.co.Text)
            Click(f, "Button1")
            ' Button1 reports the bag stock as 50, the updated count.
            Assert.Equal("50 Bags", f.cStock.Text)
            Click(f, "dele")
            f.Close()
            Assert.Equal(0, Rows("select * from Bag").Count)
            ' The stockBAG row stays, with production back at 0, while Bag, both ledger tables and
            ' Voucher are emptied.
            Assert.Equal("0", CStr(Scalar("select Production from stockBAG")))
            Assert.Equal(0, Rows("select * from L1").Count + Rows("select * from L2").Count + Rows("select * from Voucher").Count)
            Assert.EndsWith("Successfully Delete.", boxes.All)
        End Using
    End Sub

    <Fact>
    Public Sub BankAccountListsGivesStatementTakesLoanAndDeletes()
        Using boxes As New MsgBoxes
            Dim f = Open(Of BankAccHandle)()
            Click(f, "accState")
            ' Asking for a statement before any ledger is chosen is refused with this message.
            Assert.Contains("Select Ledger  Name.", boxes.All)
            f.bna.Text = "State Bank"
            f.bacno.Text = "1234"
            ' rd1 makes it an OD account, which is why the statement heading later reads '-OD'.
            f.rd1.Checked = True
            f.bDat.Value = New Date(2026, 4, 1)
            Click(f, "Save")
            Dim id = Scalar("select IdNo from BankMaster")
            ' Postings are written straight into the bank's table: 2000 in Credit before the range
            ' and 500 in Debit inside it. The matching L1 row for the second posting goes under
            ' the ledger name the save left in leg.
            Exec("insert into L" & id & " values(1,'05-12-2026','Cr','Cash','Contra',2000,0,'')")
            Exec("insert into L" & id & " values(2,'12-12-2026','Dr','Cash','Contra',0,500,'')")
            Exec("insert into L1 values(2,'12-12-2026','Cr',?,'Contra',500,0,'')", f.leg.Text)
            Click(f, "disp")
            Assert.Equal("1", f.co1.Text)
            f.loanA.Text = "50000"
            Click(f, "Button2")
            ' Button2 stores the loanA amount, 50000, in the Ledger row's HeadType column.
            Assert.Equal("50000", Scalar("select HeadType from Ledger where IDno=?", id))
            f.dp1.Value = New Date(2026, 12, 10)
            f.dp2.Value = New Date(2026, 12, 31)
            Click(f, "accState")
            ' The statement fills dg2; the bank list stays in dg1.
            Assert.True(f.dg1.Columns.Contains("AcNo"))
            ' Only the 500 posting falls in the range, so the statement holds one row, and cbal
            ' shows its net, -500.00.
            Assert.Equal({"1", "-500.00"}, {f.co2.Text, f.cbal.Text})
            Dim rp = Report().Rows(0)
            ' Worked: the 2000 posted before the range becomes OpenDebit, and the closing is 2000
            ' - 500 = 1500 in CloseCredit. The remark adds the 50000 stored by Button2, giving
            ' 51500.
            Assert.Equal({"State Bank-OD, 1234 Book", "2000", "1500", "Available Balance=51500"}, {rp("HeadLedger"), CStr(rp("OpenDebit")), CStr(rp("CloseCredit")), rp("Remark")})
            Click(f, "dele")
            f.Close()
            ' Deleting removes the master row, the L1 posting and the Ledger row, and it drops the
            ' bank's own table, so reading that table throws.
            Assert.Equal(0, Rows("select * from BankMaster").Count + Rows("select * from L1").Count + Rows("select * from Ledger where IDno=?", id).Count)
            Assert.ThrowsAny(Of Exception)(Function() Rows("select * from L" & id))
        End Using
    End Sub

    <Fact>
    Public Sub BankBookCarriesOpeningAndClosingOfTheRange()
        MakeLedger(100, "State Bank-C/A, 1234", "Cash & Bank Balances", "Assets")
        ' OpenDr on the Ledger row is the master opening the book starts from.
        Exec("update Ledger set OpenDr=1000 where IDno=100")
        Exec("insert into L100 values(1,'05-12-2026','Cr','Cash','Contra',2000,0,'')")
        Exec("insert into L100 values(2,'12-12-2026','Dr','Cash','Contra',0,500,'')")
        Using boxes As New MsgBoxes
            Dim f = Open(Of BankBook)()
            Click(f, "print")
            Assert.Contains("Select Ledger  Name.", boxes.All)
            f.leg.Text = "State Bank-C/A, 1234"
            ' The range starts after the first posting, so that posting moves into the opening.
            f.dp1.Value = New Date(2026, 12, 10)
            f.dp2.Value = New Date(2026, 12, 31)
            Click(f, "print")
            f.Close()
        End Using
        Dim rp = Report()
        Assert.Equal(1, rp.Rows.Count)
        ' Worked: the master opening of 1000 plus the 2000 posted before the range gives 3000
        ' OpenDebit. The one posting in range takes 500 off, for a closing of 2500, which the
        ' remark repeats.
        Assert.Equal({"3000", "0", "0", "2500", "Available Balance=2500"}, {CStr(rp.Rows(0)("OpenDebit")), CStr(rp.Rows(0)("OpenCredit")), CStr(rp.Rows(0)("CloseDebit")), CStr(rp.Rows(0)("CloseCredit")), rp.Rows(0)("Remark")})
        ' A master opening dated in the range with both amounts opens at their net.
        Exec("update Ledger set OpenCr=400, OpenDate='10-12-2026' where IDno=100")
        Using boxes As New MsgBoxes
            Dim f = Open(Of BankBook)()
            f.leg.Text = "State Bank-C/A, 1234"
            f.dp1.Value = New Date(2026, 12, 10)
            f.dp2.Value = New Date(2026, 12, 31)
            Click(f, "print")
            f.Close()
            Assert.DoesNotContain("Exception", boxes.All)
        End Using
        rp = Report()
        Assert.Equal({"Cr", "600"}, {rp.Rows(0)("OpenDrCr"), CStr(rp.Rows(0)("OpenDebit"))})
    End Sub

    <Fact>
    Public Sub CashBookCarriesOpeningAndClosingOfTheRange()
        ' The 800 row falls before the range, so it only feeds the opening.
        Exec("insert into L1 values(1,'01-12-2026','Cr','Sales','Receipt',800,0,'')")
        Exec("insert into L1 values(2,'10-12-2026','Dr','Rent','Payment',0,300,'')")
        Exec("insert into L1 values(3,'11-12-2026','Cr','Ram Traders','Receipt',100,0,'')")
        Using boxes As New MsgBoxes
            Dim f = Open(Of CashBook)()
            f.dp1.Value = New Date(2026, 12, 5)
            f.dp2.Value = New Date(2026, 12, 31)
            Click(f, "print")
            f.Close()
            Assert.Equal("", boxes.All)
        End Using
        Dim rp = Report()
        Assert.Equal({"Rent", "Ram Traders"}, rp.Rows.Cast(Of DataRow).Select(Function(row) CStr(row("Lname"))))
        ' Worked: the opening of 800, less the 300 payment, plus the 100 receipt, closes at 600.
        ' Only the two in-range rows are listed, in date order.
        Assert.Equal({"Cash Book", "800", "600"}, {rp.Rows(0)("HeadLedger"), CStr(rp.Rows(0)("OpenDebit")), CStr(rp.Rows(0)("CloseCredit"))})
    End Sub

    <Fact>
    Public Sub CashReceiptIsShownPickedAndDeleted()
        MakeLedger(100, "Ram Traders", "Sundry Debtors", "Assets")
        MakeLedger(101, "Dealer A", "M.R.Dealer", "Assets")
        Using boxes As New MsgBoxes
            Dim f = Open(Of CashReceive)()
            ' Listed by group, the party box keeps that list when it is opened.
            f.rd22.PerformClick()
            Run(f, "recFrom_Click")
            Assert.DoesNotContain("Dealer A", f.recFrom.Items.Cast(Of String))
            f.recFrom.Text = "Ram Traders"
            Click(f, "save")
            ' With no amount the save is refused, and the party stays chosen for the next try.
            Assert.Contains("Empty  Amount.", boxes.All)
            f.dAmt.Text = "500"
            Click(f, "save")
            Click(f, "Button2")
            Click(f, "disp")
            ' disp lists the one receipt and totals it as 500.00 in cbal.
            Assert.Equal({"1", "500.00"}, {f.co.Text, f.cbal.Text})
            Run(f, "dg1_CellClick", New DataGridViewCellEventArgs(0, 0))
            ' Clicking row 0 loads the receipt back, party and amount, before dele removes it.
            Assert.Equal({"Ram Traders", "500"}, {f.recFrom.Text, f.dAmt.Text})
            Click(f, "dele")
            f.Close()
            Assert.EndsWith("Successfully Deleted.", boxes.All)
        End Using
        ' The delete leaves no row in the cash table, the party's table or Voucher.
        Assert.Equal(0, Rows("select * from L1").Count + Rows("select * from L100").Count + Rows("select * from Voucher").Count)
    End Sub

    <Fact>
    Public Sub BankDepositTakesCashAndNeftRefusesARepeatedChequeAndDeletes()
        Exec("insert into BankMaster values(100,'State Bank-C/A, 1234','C/A','State Bank','','1234','01-04-2026','')")
        MakeLedger(100, "State Bank-C/A, 1234", "Cash & Bank Balances", "Assets")
        MakeLedger(101, "Ram Traders", "Sundry Debtors", "Assets")
        Using boxes As New MsgBoxes
            Dim f = Open(Of BankDeposit)()
            ' toBan_Click fills the bank list from BankMaster; picking the first bank and number
            ' puts its ledger name in lna.
            Run(f, "toBan_Click")
            f.toBan.SelectedIndex = 0
            f.toAcno.SelectedIndex = 0
            Assert.Equal("State Bank-C/A, 1234", f.lna.Text)
            f.rd11.PerformClick()
            f.dAmt.Text = "1000"
            ' rd11 saves the 1000 as a cash deposit, typed Contra in the bank's table, with 1000
            ' credited in L1.
            Click(f, "save")
            f.rd22.PerformClick()
            f.recFrom.Text = "Ram Traders"
            f.dche.Text = "UTR77"
            f.dAmt.Text = "5000"
            Click(f, "save")
            f.dAmt.Text = "5000"
            ' The second save reuses UTR77 and is refused; this is the test's only message.
            Click(f, "save")
            Assert.Equal("The Cheque Already Deposited.", boxes.All)
            Click(f, "disp")
            ' Worked: 1000 in cash plus 5000 by cheque gives two deposits totalling 6000.00.
            Assert.Equal({"2", "6000.00"}, {f.co.Text, f.totD.Text})
            Assert.Equal({"Contra", "Receipt Journal"}, Rows("select vType from L100 order by vNo").Cast(Of DataRow).Select(Function(row) CStr(row(0))))
            Assert.Equal("1000", CStr(Scalar("select Credit from L1 where Lname='State Bank-C/A, 1234'")))
            Assert.Equal("State Bank", Scalar("select Bank from BankItem where ChequeRefNo='UTR77'"))
            ' Row 1 is the cheque deposit, voucher 2. Deleting it clears the party's table, its
            ' BankItem row and its voucher, and it leaves the cash deposit's row in L100.
            Run(f, "dg1_CellClick", New DataGridViewCellEventArgs(0, 1))
            Click(f, "dele")
            f.Close()
        End Using
        Assert.Equal(0, Rows("select * from L101").Count + Rows("select * from BankItem where vNo=2").Count + Rows("select * from Voucher where vNo=2").Count)
        Assert.Equal(1, Rows("select * from L100").Count)
    End Sub

    <Fact>
    Public Sub DepositInterestIsBookedAgainstTheDepositPicked()
        Exec("insert into BankMaster values(100,'State Bank-C/A, 1234','C/A','State Bank','','1234','01-04-2026','')")
        MakeLedger(100, "State Bank-C/A, 1234", "Cash & Bank Balances", "Assets")
        MakeLedger(101, "Interest  on Deposits", "Indirect Incomes", "Incomes")
        Exec("insert into DepositsMaster values('Fixed Deposit','FD-1',0,10000,'01-06-2026','01-06-2027','State Bank',11000,'one year')")
        Using boxes As New MsgBoxes
            ' As the bank menu's "Interest on Deposits" button opens it.
            Dim f As New BankDeposit
            f.BankDeposit_Load(f, EventArgs.Empty)
            f.recFrom.Text = "Interest  on Deposits"
            f.FD.Visible = True
            f.rd11.Visible = False
            f.Show()
            Run(f, "toBan_Click")
            f.toBan.SelectedIndex = 0
            f.toAcno.SelectedIndex = 0
            ' dNam_Click fills the deposit names from DepositsMaster. Picking a name and number
            ' copies that row's amount, start date, atNam text and note into the panel.
            Run(f, "dNam_Click")
            f.dNam.SelectedIndex = 0
            f.dNo.SelectedIndex = 0
            Assert.Equal({"10000", "01-06-2026", "State Bank", "one year"}, {f.amt.Text, f.dat.Text, f.atNam.Text, f.Note.Text})
            f.rd22.PerformClick()
            f.dche.Text = "INT-1"
            f.dAmt.Text = "800"
            Click(f, "save")
            Click(f, "showDepre")
            Assert.Equal("1", f.co.Text)
            Assert.Equal("", boxes.All)
            Dim d = Rows("select * from DepositsItem")(0)
            ' The DepositsItem row carries the deposit's name and number, voucher 1 and the 800;
            ' the income ledger is credited the same 800.
            Assert.Equal({"Fixed Deposit", "FD-1", "1", "800"}, {d(0), d(1), CStr(d(2)), CStr(d(4))})
            Assert.Equal("800", CStr(Scalar("select Credit from L101")))
            ' Deleting the voucher takes its DepositsItem row with it.
            Click(f, "disp")
            Run(f, "dg1_CellClick", New DataGridViewCellEventArgs(0, 0))
            Click(f, "dele")
            Assert.EndsWith("Successfully Deleted.", boxes.All)
            f.Close()
        End Using
        Assert.Equal(0, Rows("select * from DepositsItem").Count + Rows("select * from L101").Count + Rows("select * from Voucher").Count)
    End Sub

    <Fact>
    Public Sub DayBookExpandsTheDaysSaleAndPurchaseMemosIntoTheirItems()
        MakeLedger(100, "RICE", "Sales Accounts", "Incomes")
        MakeLedger(101, "Ram Traders", "Sundry Debtors", "Assets")
        MakeLedger(102, "Shyam Mills", "Sundry Creditors", "Liabilities")
        ' A sale memo and a purchase memo booked as journals: master, item, and the rows of the
        ' commodity's and the party's ledgers. The day book leaves out cash 'Sale' rows.
        Exec("insert into Voucher values(1,'10-12-2026')")
        ' Memo 5 totals 12550, which is 12500 of goods plus 50 of loading; memo 7 totals 8030,
        ' which is 8000 of goods plus 30 of unloading.
        Exec("insert into SaleMaster values(5,'10-12-2026','Ram Traders','Bazar','WB01','',1,50,12550,'Loading','Ram Traders','',0,0,0,0,0,'',0,'',0)")
        Exec("insert into SaleItem values(5,'RICE',10,50,5,2500,12500,0,0,0,0,12500,'Swarna',0,0,'1006')")
        Exec("insert into L100 values(1,'10-12-2026','Dr','Ram Traders','Sale Journal',0,12500,'')")
        Exec("insert into L101 values(1,'10-12-2026','Cr','RICE','Sale Journal',12550,0,'')")
        Exec("insert into Voucher values(2,'10-12-2026')")
        Exec("insert into PurchaseMaster values(7,'10-12-2026','Shyam Mills','Hat','WB02','',2,30,8030,'Unloading','Shyam Mills','','',0,'',0)")
        Exec("insert into PurchaseItem values(7,'RICE',8,40,3.2,2500,8000,0,0,0,0,8000,'Swarna',0,0,'1006')")
        Exec("insert into L100 values(2,'10-12-2026','Cr','Shyam Mills','Purchase Journal',8000,0,'')")
        Exec("insert into L102 values(2,'10-12-2026','Dr','RICE','Purchase Journal',0,8030,'')")
        Using boxes As New MsgBoxes
            Dim f = Open(Of DayBook)()
            f.dp1.Value = New Date(2026, 12, 10)
            f.dp2.Value = New Date(2026, 12, 10)
            Click(f, "print")
            f.Close()
            Assert.Equal("", boxes.All)
        End Using
        Dim rp = Report()
        ' Worked: the sale shows the party debited 12550, the goods credited 12500 and loading
        ' credited 50. The purchase shows the goods debited 8000, the party credited 8030 and
        ' unloading debited 30. Each item line joins the commodity, the item's text column, the
        ' vehicle, the invoice number and quantity times rate. The rows are sorted ignoring case,
        ' since the report's own order is not checked.
        Assert.Equal({"Loading|0|50", "Ram Traders|12550|0", "RICE,Swarna, WB01, S.Inv=5, 5qtl. X 2500|0|12500",
                      "RICE,Swarna, WB02, P.Inv=7, 3.2qtl. X 2500|8000|0", "Shyam Mills|0|8030", "Unloading|30|0"},
                     rp.Rows.Cast(Of DataRow).Select(Function(row) row("Lname") & "|" & row("Debit") & "|" & row("Credit")).OrderBy(Function(x) x, StringComparer.OrdinalIgnoreCase))
        ' With both ends of the range on one day, Period names that day.
        Assert.Equal("For the Day of 10-12-2026", rp.Rows(0)("Period"))
    End Sub

    <Fact>
    Public Sub GatePassListsTheVehiclesSaleIsCreatedAndPrintsOnOnePage()
        Exec("insert into SaleMaster values(5,'10-12-2026','Ram Traders','Bazar','WB01','',1,0,0,'','','',0,0,0,0,0,'',0,'',0)")
        Exec("insert into SaleItem values(5,'RICE',10,50,5,2500,12500,0,0,0,0,12500,'Swarna',0,0,'1006')")
        Exec("insert into SaleItem values(5,'RICE_BRAN',4,50,2,900,1800,0,0,0,0,1800,'',0,0,'2302')")
        Using boxes As New MsgBoxes
            Dim f = Open(Of GatePassToday)()
            f.tno.Text = "WB01"
            f.sdat.Value = New Date(2026, 12, 10)
            Click(f, "creaSunCr")
            ' Worked: two items, 10 + 4 = 14 bags and 5 + 2 = 7 in quantity.
            Assert.Equal({"2", "14", "7"}, {f.co.Text, f.totB.Text, f.totQ.Text})
            Click(f, "cnew")
            ' cnew gives pass number 1 on an empty GatePass table.
            Assert.Equal("1", f.cNo.Text)
            f.cdat.Value = New Date(2026, 12, 10)
            Click(f, "Button1")
            ' Saving writes one GatePass row per sale item, both under pass 1 and the vehicle.
            Assert.Equal(2, Rows("select * from GatePass where PassNo=1 and Vehicle='WB01'").Count)
            Click(f, "Button1")
            ' Saving the same pass number again is refused.
            Assert.Contains("Gate Pass No. Already Exist.", boxes.All)
            Dim pages = f.PrintDocument1.PagesPrinted
            Click(f, "Button2")
            ' Button2 prints exactly one page, as PagesPrinted read before and after shows, and
            ' its last message sums the items and bags.
            Assert.Equal(pages + 1, f.PrintDocument1.PagesPrinted)
            Assert.Contains("No.of Items=2,  Total Bags=14", boxes.Texts.Last())
            ' A vehicle with no sale that day saves nothing and says so.
            Click(f, "cnew")
            f.tno.Text = "WB02"
            Click(f, "Button1")
            Assert.Equal("No Sale for the Date.", boxes.Texts.Last())
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub StockRegisterAndSummaryCarryTheCommoditysMovements()
        Using boxes As New MsgBoxes
            ' Started afresh, no opening date has been read yet, and no commodity exists.
            Module1.startDat = Nothing
            Dim f = Open(Of stock)()
            Click(f, "creat")
            Assert.Contains("First Set Opening Balance Date", boxes.All)
            f.Close()
            ' A commodity as SetOpening makes it: its Commo row, its stock table with the opening row.
            Exec("insert into Commo values('RICE',2500,100,'01-12-2026','Qtl','1006')")
            Exec("create table stockRICE (SDate Text, Opening number, Production number, Delivered number, Closing number)")
            Exec("insert into stockRICE values('01-12-2026',100,0,0,0)")
            Exec("insert into stockRICE values('05-12-2026',0,30,20,0)")
            f = Open(Of stock)()
            Click(f, "creat")
            Assert.EndsWith("Current Opening Balance Date =01-12-2026 |  Account Successfully Created.", boxes.All)
            ' creat fills stockRICETemp with one row per day from the opening date through today,
            ' counting both ends, hence the + 1.
            Assert.Equal(DateDiff(DateInterval.Day, New Date(2026, 12, 1), Date.Today) + 1, Rows("select * from stockRICETemp").Count)
            Dim day = Rows("select Opening, Production, Total, Delivered, Closing from stockRICETemp where SDate='05-12-2026'")(0)
            ' Worked: the opening of 100 plus 30 produced gives 130, and less 20 delivered it
            ' closes at 110.
            Assert.Equal({"100", "30", "130", "20", "110"}, day.ItemArray.Select(Function(v) CStr(v)))
            f.dp1.Value = New Date(2026, 12, 1)
            f.dp2.Value = New Date(2026, 12, 10)
            Click(f, "weekly")
            Dim sum = Report().Rows(0)
            ' The summary over the range carries the same figures, headed by the commodity with
            ' its HSN code from Commo.
            Assert.Equal({"RICE ( HSN - 1006 )", "100", "30", "130", "20", "110"}, {sum("Commodity"), CStr(sum("Opening")), CStr(sum("Production")), CStr(sum("Total")), CStr(sum("Delivered")), CStr(sum("Closing"))})
            ' The hidden period display and its print of one commodity's register.
            f.cnam.Text = "RICE"
            Run(f, "periodic_Click")
            Run(f, "perrepo_Click")
            ' The register prints one row per day of the range: ten days, with both ends counted.
            Assert.Equal(10, Report().Rows.Count)
            f.Close()
        End Using
    End Sub
End Class
