Imports System.Reflection

''' <summary>riceBill: GST bills whose items take their quantity off stock.</summary>
Public Class RiceBillTests
    ''' <summary>
    ''' Rice and Broken are set up fully. Bran gets only a Commo row, with no stock table or ledger.
    ''' </summary>
    Public Sub New()
        FreshDb()
        Opening("Rice")
        Opening("Broken")
        Exec("insert into Commo values('Bran',10,0,'01-04-2025','Qtl','2302')")
    End Sub


    ''' <summary>A commodity as the opening form leaves it: Commo row, stock table with its opening row, ledger.</summary>
    Private Sub Opening(ByVal name As String)
        ' The new ledger takes the next IDno after the highest one present.
        Dim id = Scalar("select max(IDno)+1 from Ledger")
        ' 2000 is the rate the bill prices items at: 10 Qtl comes to 20000.
        Exec("insert into Commo values(?,2000,100,'01-04-2025','Qtl','1006')", name)
        ' The commodity's name is concatenated into the table name, and its single opening row
        ' holds 100.
        Exec("create table stock" & name & " (SDate Text, Opening number, Production number, Delivered number, Closing number)")
        Exec("insert into stock" & name & " values('01-04-2025',100,0,0,0)")
        Exec("insert into Ledger values(?,?,'Sales Accounts','Incomes','0','','','01-04-2025',0,0,'')", id, name)
        Exec("create table L" & id & " (vNo number primary key, vDate Text, DrCr Text, Lname Text, vType Text, Debit number, Credit number, Remark Text)")
    End Sub

    ''' <summary>
    ''' Only the commodity and quantity are entered; the form supplies the rate and taxes.
    ''' </summary>
    Private Sub SaveItem(ByVal f As riceBill, ByVal comm As String, ByVal qty As String)
        f.cnam.Text = comm
        f.cqt.Text = qty
        Click(f, "bsave_1")
    End Sub

    Private Function BillWithTwoItems(ByVal boxes As MsgBoxes) As riceBill
        Dim f = Open(Of riceBill)()
        f.cBuy.Text = "Food Corporation"
        SaveItem(f, "Rice", "10")
        SaveItem(f, "Broken", "5")
        Return f
    End Function

    Private Function Delivered(ByVal comm As String) As Double
        Return Scalar("select sum(Delivered) from stock" & comm)
    End Function

    <Fact>
    Public Sub SaveItemsWritesBillAndTakesStock()
        Using boxes As New MsgBoxes
            Dim f = BillWithTwoItems(boxes)
            Assert.Equal(2, boxes.Texts.Where(Function(t) t.Contains("Successfully Saved")).Count)
            Dim m = Rows("select * from BillMaster")
            Assert.Equal(1, m.Count)
            ' The first bill's number ends in 0001, which bno shows elsewhere as "0001".
            Assert.Equal(17180001.0, m(0)("BILL_NO"))
            Assert.Equal("Food Corporation", m(0)("BuyerName"))
            ' 15 Qtl at 2000 and 5% + 5% GST.
            Assert.Equal(33000.0, m(0)("NetAmt"))
            ' Sorting by Commodity descending puts Rice before Broken.
            Assert.Equal(New Object() {"Rice", "1006", 10.0, 20000.0, 22000.0}, Rows("select Commodity,HSN,Qty,Taxable,Net from BillItem order by Commodity desc")(0).ItemArray)
            Assert.Equal(2, Rows("select * from BillItem").Count)
            Assert.Equal(10.0, Delivered("Rice"))
            Assert.Equal(5.0, Delivered("Broken"))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ClickedRowLoadsAndDeleteItemAndBillUndoIt()
        Using boxes As New MsgBoxes
            Dim f = BillWithTwoItems(boxes)
            ' The grid itself is passed as the sender; clicking row 0 loads the Rice item.
            f.GetType().GetMethod("dg1_CellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f.dg1, New DataGridViewCellEventArgs(0, 0)})
            Assert.Equal({"Rice", "10", "20000", "1000", "22000"}, {f.cnam.Text, f.cqt.Text, f.camt.Text, f.CGSTamt.Text, f.net.Text})
            Click(f, "delete_item")
            Assert.Equal(0.0, Delivered("Rice"))
            Assert.Equal("Broken", Scalar("select Commodity from BillItem"))
            ' The header totals are recomputed without Rice: 5 Qtl at 2000 plus 10% tax = 11000.
            Assert.Equal(New Object() {5.0, 11000.0}, Rows("select TotalQty,NetAmt from BillMaster")(0).ItemArray)
            ' Deleting the bill returns Broken's stock and brings bno back to 0001.
            Click(f, "ldelete")
            Assert.Equal(0.0, Delivered("Broken"))
            Assert.Equal(0, Rows("select * from BillItem").Count + Rows("select * from BillMaster").Count)
            Assert.Equal("0001", f.bno.Text)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ListingsAndPrintShowTheBill()
        Using boxes As New MsgBoxes
            Dim f = BillWithTwoItems(boxes)
            f.tno.Text = "WB 11 1234"
            f.cShipAdd.Text = "Godown 2"
            ' updat stores the truck number and ship address on the bill before the listing runs.
            Click(f, "updat")
            Click(f, "lrefresh")
            Click(f, "lshow")
            Assert.Equal("2", f.co.Text)
            ' The grand total matches the bill's net: 30000 + 1500 + 1500 = 33000.
            Assert.Equal("33000.00", f.gtot.Text)
            Click(f, "cnew")
            ' After cnew, the only bill number offered is the existing 0001.
            Assert.Equal({"0001"}, f.bno.Items.Cast(Of Object).Select(Function(i) i.ToString))
            ' tno_Click fills the truck list from saved bills.
            f.GetType().GetMethod("tno_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f.tno, EventArgs.Empty})
            Assert.Equal({"WB 11 1234"}, f.tno.Items.Cast(Of Object).Select(Function(i) i.ToString))
            f.cShipAdd.Text = "Depot 9"
            f.bno.Text = "0001"
            ' Choosing bill 0001 reloads its header, replacing the typed "Depot 9" with the saved
            ' "Godown 2".
            Assert.Equal("Godown 2", f.cShipAdd.Text)
            Click(f, "bPrint")
            Dim p = Application.OpenForms.OfType(Of RepotPRINT).Single()
            ' The report's INV table lists the items in bill order.
            Assert.Equal(New Object() {"Rice", "Broken"}, pds.Tables("INV").Rows.Cast(Of DataRow).Select(Function(row) row("Commodity")).ToArray())
            p.Close()
            ' An item added to the bill shown takes its stock too.
            SaveItem(f, "Rice", "3")
            ' With bill 0001 loaded, the new item joins that bill and its stock: 10 + 3 = 13.
            Assert.Equal(13.0, Delivered("Rice"))
            f.Close()
            Assert.DoesNotContain("Exception", boxes.All)
        End Using
    End Sub

    <Fact>
    Public Sub CommodityWithoutOpeningIsRefused()
        Using boxes As New MsgBoxes
            Dim f = Open(Of riceBill)()
            SaveItem(f, "Bran", "3")
            f.Close()
            Assert.Contains("Bran has no Opening Balance.", boxes.All)
            Assert.DoesNotContain("Successfully Saved", boxes.All)
        End Using
    End Sub

    <Fact>
    Public Sub BillWhoseHeaderFailsIsNotReportedSaved()
        Using boxes As New MsgBoxes
            Dim f = Open(Of riceBill)()
            ' An empty cno makes the header fail, so no bill row is written and no success message
            ' is shown.
            f.cno.Text = ""
            SaveItem(f, "Rice", "3")
            f.Close()
            Assert.Equal(0, Rows("select * from BillMaster").Count)
            Assert.DoesNotContain("Successfully Saved", boxes.All)
        End Using
    End Sub

    ''' <summary>A bill of another business code leaves this one's numbers starting at 0001.</summary>
    <Fact>
    Public Sub NextBillNumberCountsThisBusinessAlone()
        ' This number does not end in 0001, and the next number stays 0001 on open, after lrefresh
        ' and after cnew.
        Exec("insert into BillMaster(BILL_NO) values(16170057)")
        Using boxes As New MsgBoxes
            Dim f = Open(Of riceBill)()
            Assert.Equal("0001", f.bno.Text)
            Click(f, "lrefresh")
            Assert.Equal("0001", f.bno.Text)
            Click(f, "cnew")
            Assert.Equal("0001", f.bno.Text)
            f.Close()
        End Using
    End Sub
End Class
