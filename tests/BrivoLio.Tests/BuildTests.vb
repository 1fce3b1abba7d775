''' <summary>The jobs of the built forms that the build issue names, and the Jet rules they rest on.</summary>
Public Class BuildTests
    Public Sub New()
        FreshDb()
    End Sub

    <Fact>
    Public Sub BankAccountSaveCreatesMasterLedgerAndTable()
        Using boxes As New MsgBoxes
            Dim f = Open(Of BankAccHandle)()
            f.bna.Text = "State Bank"
            f.bacno.Text = "1234"
            f.rd2.Checked = True
            Click(f, "Save")
            f.Close()
            Dim id = Scalar("select IdNo from BankMaster where AcNo='1234'")
            Assert.Equal("State Bank-C/A, 1234", Scalar("select LName from Ledger where IDno=?", id))
            Assert.Equal(0, Rows("select * from L" & id).Count)
        End Using
    End Sub

    <Fact>
    Public Sub CashReceiptLandsInCashAndPartyLedgers()
        MakeLedger(100, "Ram Traders", "Sundry Debtors", "Assets")
        Using boxes As New MsgBoxes
            Dim f = Open(Of CashReceive)()
            f.lna.Text = "Cash"
            f.recFrom.Text = "Ram Traders"
            f.dAmt.Text = "500"
            Click(f, "save")
            f.Close()
            Assert.Equal("", boxes.All)
        End Using
        Dim cash = Rows("select DrCr, Lname, vType, Debit, Credit, vNo from L1")(0)
        Assert.Equal({"Cr", "Ram Traders", "Receipt", "500", "0"}, {cash(0), cash(1), cash(2), CStr(cash(3)), CStr(cash(4))})
        Dim party = Rows("select DrCr, Lname, Debit, Credit, vNo from L100")(0)
        Assert.Equal({"Dr", "Cash", "0", "500"}, {party(0), party(1), CStr(party(2)), CStr(party(3))})
        Assert.Equal(cash(5), party(4))
        Assert.Equal(1, Rows("select * from Voucher where vNo=?", cash(5)).Count)
    End Sub

    <Fact>
    Public Sub LedgerPrintOfCashShowsItsVouchersInTheReport()
        Exec("insert into L1 values(2,'10-12-2026','Cr','Sales','Receipt',300,0,'')")
        Exec("insert into L1 values(1,'02-12-2026','Dr','Rent','Payment',0,100,'')")
        Using boxes As New MsgBoxes
            Dim f = Open(Of LedgerEntry)()
            f.leg.Text = "Cash"
            f.dp1.Value = New Date(2026, 12, 1)
            f.dp2.Value = New Date(2026, 12, 31)
            Click(f, "print")
            Dim report = Application.OpenForms.OfType(Of RepotPRINT)().Single()
            Dim names = report.CRV1.Rows.Cast(Of DataGridViewRow).Where(Function(row) Not row.IsNewRow).Select(Function(row) CStr(row.Cells("Lname").Value))
            Assert.Equal({"Rent", "Sales"}, names)
            Assert.Equal("Cash Book", report.CRV1.Rows(0).Cells("HeadLedger").Value)
            report.Close()
            f.Close()
        End Using
    End Sub

    ''' <summary>The Jet rules the jobs rest on, as the database stand-in gives them.</summary>
    <Fact>
    Public Sub JetRulesHold()
        ' cdate orders 'dd-MM-yyyy' text by date, not as text.
        Exec("insert into L1 values(1,'02-01-2027','Dr','A','x',0,1,'')")
        Exec("insert into L1 values(2,'15-12-2026','Dr','B','x',0,1,'')")
        Assert.Equal("B", Scalar("select Lname from L1 order by cdate(vDate)"))
        ' & joins text outside quotes and stays as it is inside them; ? binds by position; text compares without case.
        Assert.Equal("X & A-x", Scalar("select ? & ' & ' & Lname & '-' & vType from L1 where Lname=?", "X", "a"))
        ' INSERT … SELECT without a column list appends by name into the wider LedgerPrint.
        Exec("insert into LedgerPrint select * from L1")
        Assert.Equal("A", Scalar("select Lname from LedgerPrint where vNo=1"))
        ' The tables schema lists the L tables, as loadTables reads it.
        Module1.loadTables()
        Assert.Contains("L1", Module1.tables)
    End Sub
End Class
