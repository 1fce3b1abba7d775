Imports System.Reflection

''' <summary>PurchaseRice: purchase memos whose items add to stock and post to the commodity ledgers.</summary>
Public Class PurchaseRiceTests
    ''' <summary>
    ''' Each test starts with Rice and Wheat opened at 100 Qtl through SetOpening, plus creditor
    ''' ledgers 101 and 102; 101 is later read as L101.
    ''' </summary>
    Public Sub New()
        FreshDb()
        Using boxes As New MsgBoxes
            For Each c In {"Rice", "Wheat"}
                Dim s = Open(Of SetOpening)()
                s.cnam.Text = c
                s.oqty.Text = "100"
                ' Three days back lies before every memo date these tests use, which are today and
                ' two days back.
                s.odat.Value = Today.AddDays(-3)
                s.uni.Text = "Qtl"
                s.hsn.Text = "1006"
                Click(s, "save")
                s.Close()
            Next
        End Using
        MakeLedger(101, "Ram Traders", "Sundry Creditors", "Liabilities")
        MakeLedger(102, "Shyam Mills", "Sundry Creditors", "Liabilities")
    End Sub

    Private Sub Raise(ByVal f As PurchaseRice, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        ' Handlers are found by name, public or not, and called with the form as sender. This
        ' covers Leave and click events that an unshown control cannot raise itself.
        f.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(f, {f, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>An item entered as a user does: bags of 50 kg, rate, 5% CGST and 5% SGST, then Save Item.</summary>
    Private Sub AddItem(ByVal f As PurchaseRice, ByVal comm As String, ByVal bags As String, ByVal rate As String)
        f.comm.Text = comm
        f.bag.Text = bags
        Raise(f, "ckg_Leave")
        f.rat.Text = rate
        Raise(f, "rat_Leave")
        f.CGSTrat.Text = "5"
        Raise(f, "CGSTrat_Leave")
        f.SGSTrat.Text = "5"
        Raise(f, "SGSTrat_Leave")
        Click(f, "bsave_1")
    End Sub

    ''' <summary>A credit memo from Ram Traders: 10 Qtl Rice at 2000 (net 22000) and 5 Qtl Wheat at 1000 (net 5500).</summary>
    Private Function MemoWithTwoItems() As PurchaseRice
        Dim f = Open(Of PurchaseRice)()
        f.cBuy.Text = "Ram Traders"
        ' The memo header is saved before any item, so items attach to memo 1 and voucher 1.
        Click(f, "saveMaster")
        AddItem(f, "Rice", "20", "2000")
        AddItem(f, "Wheat", "10", "1000")
        Return f
    End Function

    Private Function Ledger(ByVal name As String) As DataRowCollection
        ' Looks up the ledger's IDno by name and reads that ledger's L table.
        Return Rows("select vNo,DrCr,Lname,vType,Debit,Credit from L" & Scalar("select IDno from Ledger where LName=?", name))
    End Function

    Private Function Production(ByVal comm As String) As Double
        ' Sums the Production column of the commodity's own stock table.
        Return Scalar("select sum(Production) from stock" & comm)
    End Function

    <Fact>
    Public Sub SaveMemoAndItemsWriteMemoStockAndCommodityLedgers()
        Using boxes As New MsgBoxes
            Dim f = MemoWithTwoItems()
            ' The header stores today's date as dd-MM-yyyy, with the seller as both Seller and
            ' Ledger.
            Assert.Equal(New Object() {1.0, Today.ToString("dd-MM-yyyy"), "Ram Traders", 1.0, "Ram Traders"}, Rows("select Challan,Challan_Date,Seller,vNo,Ledger from PurchaseMaster")(0).ItemArray)
            Assert.Equal(1.0, Scalar("select max(vNo) from Voucher"))
            Assert.Equal(New Object() {10.0, 20000.0, 1000.0, 1000.0, 22000.0, "Qtl", "1006"}, Rows("select Qty,Amount,CGSTAmt,SGSTAmt,NetAmt,BrandName,HSN from PurchaseItem where Commodity='Rice'")(0).ItemArray)
            Assert.Equal(2, Rows("select * from PurchaseItem").Count)
            Assert.Equal(10.0, Production("Rice"))
            Assert.Equal(5.0, Production("Wheat"))
            ' The Rice ledger gets the item's net of 22000 in Debit, on a row marked "Cr" against
            ' Ram Traders.
            Assert.Equal(New Object() {1.0, "Cr", "Ram Traders", "Purchase Journal", 22000.0, 0.0}, Ledger("Rice")(0).ItemArray)
            Assert.Equal(5500.0, Ledger("Wheat")(0)("Debit"))
            ' Two items, 15 Qtl = 10 + 5, and 27500 = 22000 + 5500. fAmt shows two decimals.
            Assert.Equal({"2", "15", "27500", "27500.00"}, {f.co.Text, f.totQ.Text, f.totB.Text, f.fAmt.Text})
            Assert.DoesNotContain("Exception", boxes.All)
        End Using
    End Sub

    <Fact>
    Public Sub FinalizePostsTheTotalToTheSeller()
        Using boxes As New MsgBoxes
            Dim f = MemoWithTwoItems()
            ' Finalizing stores the memo total and credits 27500 to the seller's ledger L101.
            Click(f, "finalS")
            Assert.Equal(27500.0, Scalar("select NetAmount from PurchaseMaster"))
            Assert.Equal(New Object() {1.0, "Dr", "Purchase Journal", 0.0, 27500.0}, Rows("select vNo,DrCr,vType,Debit,Credit from L101")(0).ItemArray)
            Assert.Contains("Successfully Ledger Saved.", boxes.All)
            ' Paid from a bank holding 30000, the preview shows what is left.
            f.toBal.Text = "30000"
            ' bal shows toBal less the memo total: 30000 − 27500 = 2500.
            Raise(f, "bal_Click")
            Assert.Equal("2500", f.bal.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CashMemoFinalizePostsToCash()
        Using boxes As New MsgBoxes
            Dim f = Open(Of PurchaseRice)()
            ' The seller list is opened first, so that "Direct Purchase" is one of its items.
            Raise(f, "cBuy_Click")
            ' rd11 makes a cash memo, so finalizing credits cash ledger L1 with Lname "Direct
            ' Purchase".
            f.rd11.PerformClick()
            Click(f, "saveMaster")
            AddItem(f, "Rice", "20", "2000")
            Click(f, "finalS")
            Assert.Equal(New Object() {"Direct Purchase", 0.0, 22000.0}, Rows("select Lname,Debit,Credit from L1")(0).ItemArray)
            Assert.Equal(0, Ledger("Direct Purchase").Count)
            Assert.DoesNotContain("Exception", boxes.All)
        End Using
    End Sub

    <Fact>
    Public Sub MemoListAndReportsShowTheMemo()
        Using boxes As New MsgBoxes
            Dim f = MemoWithTwoItems()
            Click(f, "finalS")
            ' A second memo, two days back, from another seller.
            Click(f, "cnew")
            f.cdat.Value = Today.AddDays(-2)
            f.cBuy.Text = "Shyam Mills"
            Click(f, "saveMaster")
            AddItem(f, "Rice", "4", "2000")
            ' Setting cNo to "1" reloads memo 1's seller, item count and total.
            f.cNo.Text = "1"
            Assert.Equal({"Ram Traders", "2", "27500.00"}, {f.cBuy.Text, f.co.Text, f.fAmt.Text})
            ' Button2 lists every item: 2 from memo 1 plus 1 from memo 2.
            Click(f, "Button2")
            Assert.Equal("3", f.co.Text)
            f.dp1.Value = Today
            f.dp2.Value = Today
            ' Limited to today, only memo 1's two items remain.
            Click(f, "totPeri")
            Assert.Equal("2", f.co.Text)
            f.dp1.Value = Today.AddDays(-5)
            f.cBuy.Text = "Shyam Mills"
            ' Over the last five days, Shyam Mills has one item of 2 Qtl.
            Click(f, "totSeller")
            Assert.Equal({"1", "2"}, {f.co.Text, f.totQ.Text})
            f.comm1.Text = "Wheat"
            ' totType finds the single Wheat item of 5 Qtl although cBuy still reads Shyam Mills,
            ' so this listing does not filter by seller.
            Click(f, "totType")
            Assert.Equal({"1", "5"}, {f.co.Text, f.totQ.Text})
            Assert.DoesNotContain("Exception", boxes.All)
        End Using
    End Sub

    <Fact>
    Public Sub DeleteItemAndDeleteMemoUndoTheMemo()
        Using boxes As New MsgBoxes
            Dim f = MemoWithTwoItems()
            Click(f, "finalS")
            ' Double-clicking row 0 loads the Rice item: 10 Qtl, SGST 5% and 1000.
            Raise(f, "dg1_CellDoubleClick", New DataGridViewCellEventArgs(0, 0))
            Assert.Equal({"Rice", "10", "5", "1000"}, {f.comm.Text, f.qt.Text, f.SGSTrat.Text, f.SGSTamt.Text})
            ' Deleting the item takes back its stock and its commodity ledger row, leaving only
            ' Wheat.
            Click(f, "delete_item")
            Assert.Equal(0.0, Production("Rice"))
            Assert.Equal(0, Ledger("Rice").Count)
            Assert.Equal("Wheat", Scalar("select Commodity from PurchaseItem"))
            Assert.Equal("1", f.co.Text)
            ' Deleting the memo undoes the rest: Wheat's stock, its ledger, the seller's L101 row,
            ' the voucher, the items and the header.
            Click(f, "cDELETE")
            Assert.Equal(0.0, Production("Wheat"))
            Assert.Equal(0, Ledger("Wheat").Count + Rows("select * from L101").Count + Rows("select * from Voucher").Count)
            Assert.Equal(0, Rows("select * from PurchaseItem").Count + Rows("select * from PurchaseMaster").Count)
            Assert.DoesNotContain("Exception", boxes.All)
        End Using
    End Sub

    <Fact>
    Public Sub PrintMemoPrintsAPage()
        Using boxes As New MsgBoxes
            Dim f = MemoWithTwoItems()
            ' The PrintDocument type is looked up by name in the application's assembly. Its
            ' shared PagesPrinted counts printed pages, and page n leaves a file page<n>.png.
            Dim pages = GetType(Module1).Assembly.GetType("System.Drawing.Printing.PrintDocument").GetProperty("PagesPrinted")
            Dim before As Integer = pages.GetValue(Nothing)
            Raise(f, "print_Click")
            Assert.Equal(before + 1, pages.GetValue(Nothing))
            Assert.True(IO.File.Exists("page" & (before + 1) & ".png"))
            ' Single requires exactly one confirmation message, whose text is the memo itself.
            Dim memo = boxes.Texts.Single(Function(t) t.Contains("Confirm Print Memo?"))
            Assert.Contains("Seller : Ram Traders", memo)
            Assert.Contains("No.of Items=2,  Total=27500.00", memo)
        End Using
    End Sub

    <Fact>
    Public Sub UnknownSellerOrCommodityIsRefused()
        Using boxes As New MsgBoxes
            Dim f = Open(Of PurchaseRice)()
            f.cBuy.Text = "Nobody"
            ' An unknown seller is refused before any header or voucher is written.
            Click(f, "saveMaster")
            Assert.Contains("Seller is New One. At first Create its Ledger.", boxes.All)
            Assert.Equal(0, Rows("select * from PurchaseMaster").Count + Rows("select * from Voucher").Count)
            f.cBuy.Text = "Ram Traders"
            Click(f, "saveMaster")
            ' Only Rice and Wheat were opened in the constructor, so a Bran item is refused and no
            ' item row is written.
            AddItem(f, "Bran", "2", "100")
            Assert.Contains("Bran has no Opening Balance.", boxes.All)
            Assert.Equal(0, Rows("select * from PurchaseItem").Count)
        End Using
    End Sub
End Class
