Imports System.Reflection

''' <summary>SaleOthers: the sale memo, its items, stock and ledgers, its listings and prints.</summary>
Public Class SaleOthersTests
    Public Sub New()
        FreshDb()
    End Sub

    ''' <summary>Runs a handler of the form as its event would, for events a test cannot raise (Leave, double click).</summary>
    Private Sub Run(ByVal f As SaleOthers, ByVal name As String, Optional ByVal e As EventArgs = Nothing)
        ' Unlike Raise in the purchase tests, only non-public handlers are searched here.
        f.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>New Commo. opens SetOpening, which makes the commodity with its opening stock and ledger.</summary>
    Private Sub NewCommo(ByVal f As SaleOthers, ByVal name As String)
        ' Button4 opens SetOpening. Last takes the newest one in case more than one is open.
        Click(f, "Button4")
        Dim s = Application.OpenForms.OfType(Of SetOpening).Last()
        s.cnam.Text = name
        s.rat.Text = "25"
        s.oqty.Text = "100"
        s.uni.Text = "Kg"
        Click(s, "save")
        s.Close()
    End Sub

    ''' <summary>
    ''' Handlers run in field order: rate, then less rate, then amount, so each sees the values
    ''' computed before it.
    ''' </summary>
    Private Sub AddItem(ByVal f As SaleOthers, ByVal name As String, ByVal qty As String, ByVal rate As String, ByVal gst As String, ByVal lessRate As String)
        f.comm.SelectedItem = name
        f.qt.Text = qty
        f.ratG.Text = rate
        Run(f, "ratG_Leave")
        f.CGSTrat.Text = gst
        f.SGSTrat.Text = gst
        f.lessRat.Text = lessRate
        Run(f, "lessRat_Leave")
        Run(f, "amt_Leave")
        Click(f, "bsave_1")
    End Sub

    Private Function Delivered(ByVal name As String) As String
        Return Scalar("select sum(Delivered) from stock" & name).ToString
    End Function

    <Fact>
    Public Sub CashMemoSavesFinalizesListsPrintsAndDeletes()
        Using boxes As New MsgBoxes
            ' Ledger 100 is the counterparty name the cash finalize writes into L1.
            MakeLedger(100, "Direct Sale", "Sundry Debtors", "Assets")
            Dim f = Open(Of SaleOthers)()
            ' cBuy_Click runs before rd11 is clicked, and the header saves "Cash" as its Ledger.
            Run(f, "cBuy_Click")
            f.rd11.PerformClick()
            f.bNam.Text = "Ram Traders"
            Click(f, "saveMaster")
            Assert.Equal({"1", "Ram Traders", "1", "Cash"}, Rows("select Challan, Buyer, vNo, Ledger from SaleMaster")(0).ItemArray.Select(Function(x) x.ToString).ToArray)
            NewCommo(f, "Urea")
            NewCommo(f, "Potash")
            Dim urea = Scalar("select IDno from Ledger where LName='Urea'")
            Dim potash = Scalar("select IDno from Ledger where LName='Potash'")
            ' Refreshing the list adds the two new commodities to comm's items, so AddItem can
            ' select them.
            Run(f, "comm_Click")

            ' 10 at 20 with 2.5% + 2.5% GST nets 210; 4 at 50 less 5% nets 190.
            AddItem(f, "Urea", "10", "20", "2.5", "0")
            AddItem(f, "Potash", "4", "50", "0", "-5")
            ' Traced: 10 × 20 = 200 plus 5 + 5 tax = 210, with the unit Kg set in SetOpening.
            Assert.Equal({"1", "Urea", "10", "20", "200", "2.5", "5", "210", "Kg", "5"},
                         Rows("select Challan, Commodity, Qty, Rate, Amount, CGSTRate, CGSTAmt, NetAmt, BrandName, SGSTAmt from SaleItem where Commodity='Urea'")(0).ItemArray.Select(Function(x) x.ToString).ToArray)
            ' Less is the amount times the less rate: 200 × −5% = −10, giving a net of 190.
            Assert.Equal("-10", Scalar("select Less from SaleItem where Commodity='Potash'").ToString)
            Assert.Equal("10", Delivered("Urea"))
            Assert.Equal("4", Delivered("Potash"))
            ' Each sale credits the commodity's own ledger against Cash.
            Assert.Equal({"1", "Dr", "Cash", "Sale", "0", "210"}, Rows("select vNo, DrCr, Lname, vType, Debit, Credit from L" & urea)(0).ItemArray.Select(Function(x) x.ToString).ToArray)
            ' 210 + 190 = 400.00.
            Assert.Equal("400.00", f.fAmt.Text)

            Click(f, "finalS")
            ' Finalizing stores 400 and debits cash ledger L1 against Direct Sale.
            Assert.Equal("400", Scalar("select NetAmount from SaleMaster").ToString)
            Assert.Equal({"1", "Cr", "Direct Sale", "Sale", "400", "0"}, Rows("select vNo, DrCr, Lname, vType, Debit, Credit from L1")(0).ItemArray.Select(Function(x) x.ToString).ToArray)

            ' Update Bran stores the final oil %; reopening the memo loads it back as the final oil.
            f.foil.Text = "24"
            Click(f, "UpdateBran")
            Run(f, "cNo_Click")
            f.cNo.SelectedItem = "1"
            Click(f, "UpdateBran")
            ' After reloading memo 1, the stored Oil reads 23.5 rather than the 24 typed.
            Assert.Equal("23.5", Scalar("select Oil from SaleMaster").ToString)

            ' Print Memo shows the memo, then prints it on one page.
            Dim pages = f.PrintDocument1.PagesPrinted
            ' The message shows the memo with its items and the total in words, then one page is
            ' printed.
            Click(f, "print")
            Assert.Contains(boxes.Texts, Function(x) x.Contains("Potash") AndAlso x.Contains("Rs. Four Hundred"))
            Assert.Equal(pages + 1, f.PrintDocument1.PagesPrinted)

            ' All items 2, today's 2, Potash alone 1.
            Click(f, "Button2")
            Assert.Equal("2", f.co.Text)
            Click(f, "totPeri")
            Assert.Equal("2", f.co.Text)
            f.comm1.Text = "Potash"
            Click(f, "totType")
            Assert.Equal("1", f.co.Text)

            ' Each button opens one report, closed at once. The INV rows are sorted because their
            ' order is not checked, and Type is left at the last button's name.
            For Each b In {"Button6", "BillSumm"}
                Click(f, b)
                Application.OpenForms.OfType(Of RepotPRINT).Single().Close()
                Assert.Equal({"Potash", "Urea"}, pds.Tables("INV").Rows.Cast(Of DataRow).Select(Function(row) row("Commodity").ToString).OrderBy(Function(c) c).ToArray)
            Next
            Assert.Equal("BillSumm", [Type])

            ' Delete Item takes the row double-clicked in the list.
            Click(f, "Button2")
            Run(f, "dg1_CellDoubleClick", New DataGridViewCellEventArgs(0, 0))
            Click(f, "delete_item")
            ' Only Urea's row goes: its stock returns to 0, its ledger empties, and the total
            ' drops to 190.00.
            Assert.Equal({"Potash"}, Rows("select Commodity from SaleItem").Cast(Of DataRow).Select(Function(row) row(0).ToString).ToArray)
            Assert.Equal("0", Delivered("Urea"))
            Assert.Equal(0, Rows("select * from L" & urea).Count)
            Assert.Equal("190.00", f.fAmt.Text)

            ' The success message begins with a space.
            Click(f, "cDELETE")
            Assert.Contains(" Successfully Delete Challan.", boxes.Texts)
            For Each t In {"SaleMaster", "SaleItem", "Voucher", "L1", "L" & potash}
                Assert.Equal(0, Rows("select * from " & t).Count)
            Next
            Assert.Equal("0", Delivered("Potash"))
            ' A blank tax amount leaves the total tax as it was.
            f.CGSTamt.Text = ""
            ' These two handlers must run on a blank tax amount without an exception message.
            Run(f, "ttax_Click")
            Run(f, "amt_Leave")
            f.Close()
            Assert.DoesNotContain("Exception", boxes.All)
        End Using
    End Sub

    <Fact>
    Public Sub UnknownBuyerIsRefused()
        Using boxes As New MsgBoxes
            Dim f = Open(Of SaleOthers)()
            f.cBuy.Text = "Nobody"
            Click(f, "saveMaster")
            f.Close()
            ' An unknown buyer is refused before any header or voucher is written.
            Assert.Contains("Buyer is New One. At first Create its Ledger.", boxes.Texts)
            Assert.Equal(0, Rows("select * from SaleMaster").Count)
            Assert.Equal(0, Rows("select * from Voucher").Count)
        End Using
    End Sub
End Class
