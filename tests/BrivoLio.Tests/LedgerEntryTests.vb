Imports System.Reflection

''' <summary>The ledger screen: save, pick, update, empty and delete a ledger, show all, print, and the preset of a "Create Ledger" button.</summary>
Public Class LedgerEntryTests
    Public Sub New()
        FreshDb()
    End Sub

    ''' <summary>Opens the screen and saves the ledger "Ramesh Traders" through it.</summary>
    Private Function Saved() As LedgerEntry
        ' Saving through the screen, as a user would, creates both the Ledger row and its L table.
        Dim f = Open(Of LedgerEntry)()
        f.leg.Text = "Ramesh Traders"
        f.grp.Text = "Sundry Debtors"
        ' rAs gives the nature Assets, which the save test reads back from column 3.
        f.rAs.Checked = True
        f.ladd.Text = "Station Road"
        f.opDat.Text = "01-04-2025"
        f.opDr.Text = "150"
        Click(f, "creat")
        Return f
    End Function

    ''' <summary>
    ''' Returns the first column of each row as text, to compare with list box contents.
    ''' </summary>
    Private Function Ids(ByVal sql As String) As String()
        Return Rows(sql).Cast(Of DataRow).Select(Function(x) x(0).ToString).ToArray
    End Function

    <Fact>
    Public Sub SaveAddsRowAndTableAndRefusesDuplicateOrEmptyName()
        Using boxes As New MsgBoxes
            Dim f = Saved()
            Dim row = Rows("select * from Ledger where LName='Ramesh Traders'")(0)
            ' Columns are compared by position: name, group, nature, address, opening date and
            ' opening debit, with the last checked column reading 0.
            Assert.Equal({"Ramesh Traders", "Sundry Debtors", "Assets", "Station Road", "01-04-2025", "150", "0"},
                         {1, 2, 3, 6, 7, 8, 9}.Select(Function(i) row(i).ToString))
            ' Column 0 is the IDno; the save also makes an empty table named L plus that number.
            Assert.Equal(0, Rows("select * from L" & row(0)).Count)
            Dim n = Rows("select * from Ledger").Count
            Click(f, "creat")
            f.leg.Text = ""
            Click(f, "creat")
            ' Neither the duplicate name nor the empty name added a row.
            Assert.Equal(n, Rows("select * from Ledger").Count)
            Assert.Equal({"Ledger Successfully Created", "Ledger Already Present.", "Empty Data."}, boxes.Texts)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PickFillsFormAndVouchersAndUpdateKeepsId()
        Using boxes As New MsgBoxes
            Dim f = Saved()
            Dim id = Scalar("select IDno from Ledger where LName='Ramesh Traders'")
            ' Two vouchers are put straight into the ledger's table so that picking the ledger has
            ' totals to show.
            Exec("insert into L" & id & " values(1,'10-04-2025','Dr','Cash','Receipt',0,500,'')")
            Exec("insert into L" & id & " values(2,'12-04-2025','Cr','Sales','Sale',800,0,'')")
            ' Button1 clears the form, so the values checked next come from picking the ledger,
            ' not from the save.
            Click(f, "Button1")
            Assert.Equal("", f.ladd.Text)
            f.leg.SelectedItem = "Ramesh Traders"
            ' Picking fills in the saved fields, and from the table co counts 2 vouchers, totD
            ' sums Debit to 800.00 and totc sums Credit to 500.00.
            Assert.Equal({id.ToString, "Sundry Debtors", "Station Road", "150", "2", "800.00", "500.00"},
                         {f.idno.Text, f.grp.Text, f.ladd.Text, f.opDr.Text, f.co.Text, f.totD.Text, f.totc.Text})
            Assert.True(f.rAs.Checked)
            f.ladd.Text = "Bazar Road"
            Click(f, "updat")
            Assert.Equal({"Ramesh Traders", "Bazar Road"}, {Scalar("select LName from Ledger where IDno=?", id), Scalar("select Address from Ledger where IDno=?", id)})
            ' The update keeps the IDno and the name, and leaves both voucher rows in the ledger's
            ' table.
            Assert.Equal(2, Rows("select * from L" & id).Count)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub EmptyAndDeleteClearTableAndRow()
        Using boxes As New MsgBoxes
            Dim f = Saved()
            Dim id = Scalar("select IDno from Ledger where LName='Ramesh Traders'")
            Exec("insert into L" & id & " values(1,'10-04-2025','Dr','Cash','Receipt',0,500,'')")
            ' makEmpty deletes the voucher rows but keeps the table; remov then removes the Ledger
            ' row and drops the table, so querying it throws.
            Click(f, "makEmpty")
            Assert.Equal(0, Rows("select * from L" & id).Count)
            Click(f, "remov")
            Assert.Equal(0, Rows("select * from Ledger where IDno=?", id).Count)
            Assert.ThrowsAny(Of Exception)(Function() Rows("select * from L" & id))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ShowAllListsLedgersAndGroupsAndGridRowLoadsLedger()
        Using boxes As New MsgBoxes
            Dim f = Open(Of LedgerEntry)()
            Click(f, "showall")
            ' showall fills legL with ledger names and grpL with distinct groups, each in sorted
            ' order, and co with the name count.
            Assert.Equal(Ids("select LName from Ledger order by LName"), f.legL.Items.Cast(Of String).ToArray)
            Assert.Equal(Ids("select distinct gName from Ledger order by gName"), f.grpL.Items.Cast(Of String).ToArray)
            Assert.Equal(f.legL.Items.Count.ToString, f.co.Text)
            ' Invokes the handler directly for column 1 of row 0; the grid is in group-then-name
            ' order, so the first ledger in that order loads into leg.
            f.GetType().GetMethod("dg1_CellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f.dg1, New DataGridViewCellEventArgs(1, 0)})
            Assert.Equal(Ids("select LName from Ledger order by gName, LName")(0), f.leg.Text)
            Assert.Empty(boxes.Texts)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PrintShowsVouchersWithRicePurchaseItemsAndCharges()
        Using boxes As New MsgBoxes
            Dim f = Saved()
            Dim id = Scalar("select IDno from Ledger where LName='Ramesh Traders'")
            ' The purchase journal voucher has vNo 1, which matches the PurchaseMaster row of
            ' challan 7, whose item and charge the report shows in its place.
            Exec("insert into L" & id & " values(1,'10-04-2025','Dr','PURCHASE RICE','Purchase Journal',0,500,'')")
            Exec("insert into L" & id & " values(2,'12-04-2025','Cr','Cash','Payment',300,0,'')")
            Exec("insert into PurchaseMaster(Challan,vNo,OtherCharge,OtherChargeAmt,OtherChargeAmt2,OtherChargeAmt3) values(7,1,'Freight',20,0,0)")
            Exec("insert into PurchaseItem(Challan,Commodity,NetAmt,BrandName) values(7,'Rice',500,'Gold')")
            ' The dates span both vouchers.
            f.dp1.Text = "01-04-2025"
            f.dp2.Text = "31-03-2026"
            Click(f, "print")
            Dim rp = Application.OpenForms.OfType(Of RepotPRINT).Last
            Dim shown = CType(rp.CRV1.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(x) x("Lname").ToString).ToArray
            ' The purchase voucher appears as its charge and its item, each with the amount to two
            ' decimals, while the payment keeps the name Cash; the rows are sorted because their
            ' order is not asserted.
            Assert.Equal({"Cash", "Freight - Rs.20.00", "Rice, Gold - Rs.500.00"}, shown.OrderBy(Function(s) s))
            rp.Close()
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CreateLedgerOfCashReceiveOpensScreenThatKeepsPreset()
        Using boxes As New MsgBoxes
            Dim c = Open(Of CashReceive)()
            c.recFrom.Text = "Mohan Stores"
            ' creaSunCr opens a LedgerEntry preset with the typed name, the Sundry Debtors group
            ' and rIn checked, and fills its name list with the existing ledgers, Cash among them.
            Click(c, "creaSunCr")
            Dim f = Application.OpenForms.OfType(Of LedgerEntry).Last
            Assert.Equal({"Mohan Stores", "Sundry Debtors"}, {f.leg.Text, f.grp.Text})
            Assert.True(f.rIn.Checked)
            Assert.Contains("Cash", f.leg.Items.Cast(Of String))
            f.Close()
            c.Close()
        End Using
    End Sub
End Class
