Imports System.Reflection

''' <summary>LoanEntry opened from Purchase, and TransferQ's receipts from wholesale into stock.</summary>
Public Class LoanTransferTests
    Public Sub New()
        FreshDb()
    End Sub

    ''' <summary>Clicks the Purchase option and returns the LoanEntry it opens, filled for a purchase of 5000.</summary>
    Private Function FromPurchase(ByVal withLoan As Boolean) As LoanEntry
        Dim p = Open(Of Purchase)()
        ' rd2 opens LoanEntry with the loan fields shown and rd1 without them; the LoanEntry
        ' opened last is the one used, and it stays open after Purchase closes.
        If withLoan Then p.rd2.PerformClick() Else p.rd1.PerformClick()
        Application.DoEvents()
        Dim f = Application.OpenForms.OfType(Of LoanEntry).Last()
        f.asset.Text = "Weight and Equipment"
        f.payFrom.Text = "Cash"
        f.dAmt.Text = "5000"
        p.Close()
        Return f
    End Function

    ''' <summary>
    ''' Returns the first row of the ledger's table as text; the tests read ledgers that have just
    ''' one posting.
    ''' </summary>
    Private Function Posted(ByVal id As Integer) As String()
        Return Rows("select DrCr, Lname, Debit, Credit from L" & id)(0).ItemArray.Select(Function(x) x.ToString).ToArray
    End Function

    <Fact>
    Public Sub PurchaseWithoutLoanPostsAssetAndCash()
        Using boxes As New MsgBoxes
            Dim f = FromPurchase(False)
            Assert.False(f.loan.Visible Or f.loan1.Visible)
            Click(f, "save")
            f.Close()
            ' The purchase posts once to each side, and both rows carry the same vNo as the single
            ' Voucher row.
            Assert.Equal({"Cr", "Cash", "5000", "0"}, Posted(27))
            Assert.Equal({"Dr", "Weight and Equipment", "0", "5000"}, Posted(1))
            Assert.Equal(Scalar("select vNo from L27"), Scalar("select vNo from Voucher"))
        End Using
    End Sub

    <Fact>
    Public Sub PurchaseWithLoanAlsoPostsTheLoanLedger()
        MakeLedger(90, "Term Loan", "Loan", "Liabilities")
        Using boxes As New MsgBoxes
            Dim f = FromPurchase(True)
            Assert.True(f.loan.Visible And f.loan1.Visible)
            f.loanL.Text = "Term Loan"
            f.lAmt.Text = "3000"
            Click(f, "save")
            f.Close()
            ' Of the 5000, the loan covers 3000 and cash 2000: each source's book shows its own
            ' part, while the asset's book names both sources in one row for the whole 5000.
            Assert.Equal({"Cr", "Cash, Term Loan", "5000", "0"}, Posted(27))
            Assert.Equal({"Dr", "Weight and Equipment", "0", "2000"}, Posted(1))
            Assert.Equal({"Dr", "Weight and Equipment", "0", "3000"}, Posted(90))
        End Using
    End Sub

    <Fact>
    Public Sub EmptyAmountOrNoAssetIsRefused()
        Using boxes As New MsgBoxes
            Dim f = FromPurchase(False)
            f.dAmt.Text = ""
            Click(f, "save")
            f.dAmt.Text = "5000"
            f.asset.Text = ""
            Click(f, "save")
            f.Close()
            ' The blank asset name comes before " Invalid Ledger.", so the message starts with a
            ' space.
            Assert.Equal({"Empty Ledger or Amount.", " Invalid Ledger."}, boxes.Texts.ToArray)
            Assert.Equal(0, Rows("select * from Voucher").Count)
            Assert.Equal(0, Rows("select * from L27").Count)
        End Using
    End Sub

    <Fact>
    Public Sub ReceiptAddsToProductionShowsInRegisterAndDeleteTakesItOff()
        Using boxes As New MsgBoxes
            Dim o = Open(Of SetOpening)()
            o.cnam.Text = "Urea"
            o.oqty.Text = "100"
            ' The opening is three days back and the receipts are dated the day before, after the
            ' opening.
            o.odat.Value = Today.AddDays(-3)
            Click(o, "save")
            o.Close()
            Dim d = Today.AddDays(-1).ToString("dd-MM-yyyy")
            Dim f = Open(Of TransferQ)()
            f.comm.Text = "Urea"
            f.tDat.Value = Today.AddDays(-1)
            f.refNo.Text = "R1"
            f.qty.Text = "40"
            Click(f, "save")
            f.refNo.Text = "R2"
            f.qty.Text = "10"
            Click(f, "save")
            ' Two receipts on one date add to that day's Production: 40 + 10 = 50.
            Assert.Equal("50", Scalar("select Production from stockUrea where SDate=?", d).ToString)

            Dim s = Open(Of stock)()
            ' stock's creat builds stockUreaTemp, where Closing is 150, the opening 100 plus
            ' Production 50.
            Click(s, "creat")
            s.Close()
            Assert.Equal({"50", "150"}, Rows("select Production, Closing from stockUreaTemp where SDate=?", d)(0).ItemArray.Select(Function(x) x.ToString).ToArray)

            f.GetType().GetMethod("dg1_CellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f.dg1, New DataGridViewCellEventArgs(0, 0)})
            Click(f, "dele")
            Dim left = Rows("select Qty from ReceiveQty")
            Assert.Equal(1, left.Count)
            ' After deleting the row picked in dg1, the day's Production equals the quantity of
            ' the one receipt left.
            Assert.Equal(left(0)(0).ToString, Scalar("select Production from stockUrea where SDate=?", d).ToString)

            ' Potash has no opening, so the save is refused and ReceiveQty keeps its one row.
            f.comm.Text = "Potash"
            Click(f, "save")
            f.Close()
            Assert.Contains("Potash has not been set with Opening Balance. At first Set Opening Balance.", boxes.Texts)
            Assert.Equal(1, Rows("select * from ReceiveQty").Count)
        End Using
    End Sub
End Class
