Imports System.Reflection

''' <summary>DailySheetCash and DailySheetBank: the day's payments and receipts, and the sale memo.</summary>
Public Class DailySheetTests
    ''' <summary>
    ''' Each test starts from a new database holding ledger 100 for the party and ledger 101 for the
    ''' bank, so the postings checked below land in the L100 and L101 tables.
    ''' </summary>
    Public Sub New()
        FreshDb()
        MakeLedger(100, "Ram Traders", "Sundry Debtors", "Assets")
        MakeLedger(101, "State Bank", "Bank Accounts", "Assets")
    End Sub

    ''' <summary>Opens the cash sheet, or the bank sheet with its bank picked.</summary>
    Private Function Sheet(ByVal bank As Boolean) As Form
        ' The bank sheet writes nothing until a bank is picked, as
        ' BankSheetWritesNothingWithoutABank shows, so picking State Bank here is what lets the
        ' bank runs post.
        If Not bank Then Return Open(Of DailySheetCash)()
        Dim f = Open(Of DailySheetBank)()
        f.Blna.SelectedItem = "State Bank"
        Return f
    End Function

    ''' <summary>
    ''' Reads a designer control through its non-public instance property; a misspelt name makes
    ''' GetProperty return Nothing, and the GetValue call then throws and fails the test.
    ''' </summary>
    Private Function Ctl(ByVal f As Form, ByVal name As String) As Object
        Return f.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    ''' <summary>Types the values into the named fields, in order.</summary>
    Private Sub Put(ByVal f As Form, ByVal ParamArray nv() As String)
        ' Values come as name and value pairs, so an odd count reads past the end of the array;
        ' for example ("dAmt1", "300", "rema1", "rent") sets dAmt1 and then rema1.
        For i = 0 To nv.Length - 1 Step 2
            Ctl(f, nv(i)).Text = nv(i + 1)
        Next
    End Sub

    Private Sub CellClick(ByVal f As Form, ByVal grid As String, ByVal row As Integer)
        ' Calling the grid's protected OnCellClick through reflection runs the form's CellClick
        ' handler as a mouse click would, reporting column 0 of the given row.
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ctl(f, grid), {New DataGridViewCellEventArgs(0, row)})
    End Sub

    ''' <summary>Each row of the query as its values joined by spaces.</summary>
    Private Function Lines(ByVal sql As String, ByVal ParamArray values() As Object) As String()
        ' String.Join calls ToString on each value, and a null column gives an empty string, so
        ' nulls show as empty fields between the spaces.
        Return Rows(sql, values).Cast(Of DataRow).Select(Function(x) String.Join(" ", x.ItemArray)).ToArray
    End Function

    ''' <summary>
    ''' Runs once for the cash sheet and once for the bank sheet; the bank run expects " Journal"
    ''' after each voucher type and State Bank's L101 in place of L1.
    ''' </summary>
    <Theory, InlineData(False), InlineData(True)>
    Public Sub PaymentAndReceiptLandInBothLedgersListAndRemove(ByVal bank As Boolean)
        ' book is the L table of the cash or bank ledger, name is how that ledger appears in the
        ' party's book, and j is the suffix added to bank voucher types.
        Dim book = If(bank, "L101", "L1"), name = If(bank, "State Bank", "Cash"), j = If(bank, " Journal", "")
        Using boxes As New MsgBoxes
            Dim f = Sheet(bank)
            ' Row 1 of the sheet is the payment and row 2 the receipt, each with its own fields
            ' and save button.
            Put(f, "lna1", "Ram Traders", "dAmt1", "300", "rema1", "rent")
            Click(f, "save1")
            Put(f, "lna2", "Ram Traders", "dAmt2", "500")
            Click(f, "save2")
            ' co1 and co2 count the rows listed for payments and for receipts.
            Assert.Equal({"1", "1"}, {Ctl(f, "co1").Text, Ctl(f, "co2").Text})
            Dim q = "select DrCr, Lname, vType, Debit, Credit from {0} order by vNo"
            ' Each book row names the other ledger, and the amount sits in the column opposite its
            ' Dr or Cr mark: the 300 payment reads "Dr Ram Traders" with Credit 300 in the cash or
            ' bank book.
            Assert.Equal({"Dr Ram Traders Payment" & j & " 0 300", "Cr Ram Traders Receipt" & j & " 500 0"}, Lines(String.Format(q, book)))
            ' The party's L100 gets the mirror rows: the payment as Cr with Debit 300, and the
            ' receipt as Dr with Credit 500.
            Assert.Equal({"Cr " & name & " Payment" & j & " 300 0", "Dr " & name & " Receipt" & j & " 0 500"}, Lines(String.Format(q, "L100")))

            Put(f, "dAmt1", "")
            Click(f, "save1")
            ' The expected text has two spaces between "Empty" and "Amount."; it must match the
            ' form's message exactly.
            Assert.Contains("Empty  Amount.", boxes.Texts)
            ' A mistyped amount writes no voucher either.
            Put(f, "dAmt1", "3OO")
            Click(f, "save1")
            ' Only the two vouchers from the first saves exist, so neither refused save wrote one.
            Assert.Equal(2, Rows("select * from Voucher").Count)

            ' Picks the first row of dg3; after delete1 the payment count in co1 drops to 0, so
            ' that row is the payment.
            CellClick(f, "dg3", 0)
            Click(f, "delete1")
            Assert.Equal("0", Ctl(f, "co1").Text)
            ' The delete takes the voucher out of both books and out of Voucher, leaving only the
            ' receipt in each.
            Assert.Equal(1, Rows("select * from " & book).Count)
            Assert.Equal(1, Rows("select * from L100").Count)
            Assert.Equal(1, Rows("select * from Voucher").Count)
            f.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Runs for both sheets; book, name and j mean what they mean in the test above.
    ''' </summary>
    <Theory, InlineData(False), InlineData(True)>
    Public Sub SaleMemoSavesItemsFinalizesAndDeletes(ByVal bank As Boolean)
        Dim book = If(bank, "L101", "L1"), name = If(bank, "State Bank", "Cash"), j = If(bank, " Journal", "")
        ' Gives one row: the delivered totals of Urea, Potash and bags.
        Dim stock = "select (select sum(Delivered) from stockUrea), (select sum(Delivered) from stockPotash), (select sum(Delivered) from stockBAG)"
        Using boxes As New MsgBoxes
            ' Gives Urea and Potash an opening of 100 at rate 200 before the memo sells from them.
            For Each c In {"Urea", "Potash"}
                Dim s = Open(Of SetOpening)()
                Put(s, "cnam", c, "rat", "200", "oqty", "100")
                Click(s, "save")
                s.Close()
            Next
            ' Each commodity ledger's IDno names its L table, which is read below to check the
            ' sale postings.
            Dim urea = Scalar("select IDno from Ledger where LName='Urea'"), potash = Scalar("select IDno from Ledger where LName='Potash'")
            Dim f = Sheet(bank)
            ' cBuy and crem hold the party and remark for the whole memo; the second item changes
            ' only the item fields and keeps them.
            Put(f, "cBuy", "Ram Traders", "crem", "memo", "comm", "Urea", "TyNa", "50Kg", "bag", "10", "qt", "5", "rat", "200", "amt", "1000", "net", "1000")
            Click(f, "bsave_1")
            Put(f, "comm", "Potash", "TyNa", "25Kg", "bag", "4", "qt", "2", "rat", "300", "amt", "600", "net", "600")
            Click(f, "bsave_1")
            ' A commodity without a ledger is refused before anything of it is written.
            Put(f, "comm", "Sulphur")
            Click(f, "bsave_1")
            Assert.Contains("Sulphur Invalid Ledger. Create New Ledger.", boxes.Texts)
            ' Every item of the memo shares this voucher number.
            Dim v = Scalar("select vNo from SaleMaster where Challan=1")
            Assert.Equal({"1 Ram Traders " & v & " " & name}, Lines("select Challan, Buyer, vNo, Ledger from SaleMaster"))
            Assert.Equal({"1 Urea 10 50 5 200 1000 0 0 0 0 1000 50Kg 0 0 ", "1 Potash 4 50 2 300 600 0 0 0 0 600 25Kg 0 0 "}, Lines("select * from SaleItem"))
            ' The Delivered totals are the item quantities, 5 for Urea and 2 for Potash, and the
            ' bags, 10 + 4 = 14.
            Assert.Equal({"5 2 14"}, Lines(stock))
            Assert.Equal({"Sale 10 " & v & " Ram Traders Urea 50Kg " & name, "Sale 4 " & v & " Ram Traders Potash 25Kg " & name}, Lines("select TranType, Bags, VNo, Party, Commodity, BrandName, Ledger from Bag order by TranNo"))
            ' The crem remark lands in the commodity's ledger, with the cash or bank ledger on the
            ' other side and Credit 1000.
            Assert.Equal({v & " Dr " & name & " Sale" & j & " 0 1000 memo"}, Lines("select vNo, DrCr, Lname, vType, Debit, Credit, Remark from L" & urea))
            ' co3 counts the items, and fAmt totals their nets: 1000 + 600 = 1600.00.
            Assert.Equal({"2", "1600.00"}, {Ctl(f, "co3").Text, Ctl(f, "fAmt").Text})

            ' finalS writes the memo total to SaleMaster and posts the party's side to the cash or
            ' bank book as a single Cr row with Debit 1600.
            Click(f, "finalS")
            Assert.Equal("1600", Scalar("select NetAmount from SaleMaster").ToString)
            Assert.Equal({v & " Cr Ram Traders Sale" & j & " 1600 0"}, Lines("select vNo, DrCr, Lname, vType, Debit, Credit from " & book))

            ' Row 1 of dg1 is the Potash item; deleting it reverses that item's stock, bag and
            ' ledger postings.
            CellClick(f, "dg1", 1)
            Click(f, "delete_item")
            Assert.Equal({"1 Urea"}, Lines("select Challan, Commodity from SaleItem"))
            ' Potash delivered falls to 0 and bags to 10, while Urea's 5 stays.
            Assert.Equal({"5 0 10"}, Lines(stock))
            Assert.Equal({"Urea"}, Lines("select Commodity from Bag"))
            Assert.Equal(0, Rows("select * from L" & potash).Count)
            Assert.Equal("1", Ctl(f, "co3").Text)
            ' A second Urea line cannot post under the memo's voucher again, and says so.
            Put(f, "comm", "Urea", "TyNa", "50Kg", "bag", "10", "qt", "5", "rat", "200", "amt", "1000", "net", "1000")
            Click(f, "bsave_1")
            ' Only the start of the last message is checked, so text after it may vary.
            Assert.StartsWith("Challan Already Exist. Improper Data.", boxes.Texts.Last())

            ' The stock tables keep their rows, but their delivered totals return to 0 once the
            ' memo is gone.
            Click(f, "cDELETE")
            Assert.Contains(" Successfully Delete Challan.", boxes.Texts)
            For Each t In {"SaleItem", "SaleMaster", "Bag", "Voucher", "L" & urea, book}
                Assert.Equal(0, Rows("select * from " & t).Count)
            Next
            Assert.Equal({"0 0 0"}, Lines(stock))
            f.Close()
        End Using
    End Sub

    ''' <summary>Without a bank picked the bank sheet writes nothing: no payment, no item, and a finalize leaves the memo as it was.</summary>
    <Fact>
    Public Sub BankSheetWritesNothingWithoutABank()
        ' A memo for challan 1 with NetAmount 0 and ledger State Bank is inserted directly, so
        ' finalS has a memo to act on.
        Exec("insert into SaleMaster values(1,'01-12-2026','Ram Traders','','','',7,0,0,'','State Bank','',0,0,0,0,0,'',0,'',0)")
        Using boxes As New MsgBoxes
            ' Opened without Sheet, so no bank is picked.
            Dim f = Open(Of DailySheetBank)()
            ' fAmt is 900 so that a finalize which went through would show as NetAmount 900.
            Put(f, "cNo", "1", "lna1", "Ram Traders", "dAmt1", "300", "fAmt", "900")
            Click(f, "save1")
            Click(f, "bsave_1")
            Click(f, "finalS")
            ' Only messages containing "Ledger" are compared, in the order they were raised; all
            ' other boxes are filtered out.
            Assert.Equal({"Bank Ledger Not Given.", "Bank Ledger Not Given.", "Ram Traders Invalid Ledger. Create New Ledger."}, boxes.Texts.Where(Function(t) t.Contains("Ledger")))
            ' NetAmount is still 0, not 900, and the memo's ledger is unchanged.
            Assert.Equal({"0 State Bank"}, Lines("select NetAmount, Ledger from SaleMaster"))
            Assert.Equal(0, Rows("select * from Voucher").Count)
            ' A bank without a ledger lists nothing.
            Put(f, "Blna", "Canara")
            Click(f, "show1")
            Click(f, "show2")
            ' Skip keeps only the last two messages, one from each show button.
            Assert.Equal({"Canara Invalid Ledger.", "Canara Invalid Ledger."}, boxes.Texts.Skip(boxes.Texts.Count - 2))
            f.Close()
        End Using
    End Sub
End Class
