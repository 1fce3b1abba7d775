''' <summary>Cash withdrawal, own bank to bank transfer and investment, opened as the Bank form opens them.</summary>
Public Class BankFormsTests
    ''' <summary>
    ''' xUnit builds a new instance for each fact, so every test here starts from the empty database
    ''' FreshDb gives, and no test sees another test's vouchers.
    ''' </summary>
    Public Sub New()
        FreshDb()
    End Sub

    ''' <summary>Creates a current account through BankAccHandle and returns its ledger id.</summary>
    Private Function AddBank(ByVal name As String, ByVal acno As String, ByVal opening As String) As Integer
        ' Checking rd2 makes the ledger name '<bank>-C/A, <account number>', which is the name the
        ' ledger rows below are matched against.
        Dim f = Open(Of BankAccHandle)()
        f.bna.Text = name
        f.bacno.Text = acno
        f.toBal.Text = opening
        f.rd2.Checked = True
        Click(f, "Save")
        f.Close()
        ' The id is looked up by account number, and the bank's own postings live in the table
        ' named "L" followed by that id.
        Return CInt(Scalar("select IdNo from BankMaster where AcNo=?", acno))
    End Function

    ''' <summary>Drops the combo's list down as a click does, then picks the value.</summary>
    Private Sub Pick(ByVal c As ComboBox, ByVal value As String)
        ' OnClick is protected, so it is reached through reflection. The forms fill these lists on
        ' a click, and setting SelectedItem afterwards raises the handlers that fill in the
        ' balances, as the transfer test shows.
        GetType(ComboBox).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        c.SelectedItem = value
    End Sub

    Private Function FromBank(Of T As Form)(ByVal button As String) As T
        Click(Open(Of Bank)(), button)
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    Private Function Withdraw(ByVal amt As String) As CashWithdrawl
        Dim f = FromBank(Of CashWithdrawl)("Button3")
        f.dAmt.Text = amt
        Pick(f.toBan, "State Bank")
        Pick(f.toAcno, "1234")
        f.dche.Text = "C77"
        Click(f, "save")
        Return f
    End Function

    <Fact>
    Public Sub WithdrawalMovesAmountFromBankLedgerToCash()
        Using boxes As New MsgBoxes
            Dim id = AddBank("State Bank", "1234", "5000")
            Dim f = Withdraw("1200")
            Dim v = f.vno.Text
            Assert.Equal(1, Rows("select * from Voucher where vNo=?", v).Count)
            Assert.Equal(1, Rows("select * from BankItem where IDNo=? and vNo=? and ChequeRefNo='C77' and Bank='State Bank'", id, v).Count)
            ' The two postings mirror each other. The bank's table gets a Dr row naming Cash with
            ' 1200 in Credit, and table L1 gets a Cr row naming the bank ledger with 1200 in
            ' Debit. Both rows are typed Contra and share the voucher number.
            Assert.Equal(1, Rows("select * from L" & id & " where vNo=? and DrCr='Dr' and Lname='Cash' and vType='Contra' and Debit=0 and Credit=1200", v).Count)
            Assert.Equal(1, Rows("select * from L1 where vNo=? and DrCr='Cr' and Lname='State Bank-C/A, 1234' and vType='Contra' and Debit=1200 and Credit=0", v).Count)
            ' The 5000 opening less the 1200 withdrawn leaves 3800, and the only message box is
            ' the one from creating the account.
            Assert.Equal("3800", f.toBal.Text)
            Assert.Equal("Bank Successfully Created", boxes.All)
        End Using
    End Sub

    <Fact>
    Public Sub DeletingAWithdrawalRemovesItsRows()
        Using boxes As New MsgBoxes
            Dim id = AddBank("State Bank", "1234", "5000")
            Dim f = Withdraw("1200")
            ' Clicking row 0 of dg1, the only withdrawal, loads it back into the form; the amount
            ' check confirms this before the delete.
            GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.dg1, {New DataGridViewCellEventArgs(0, 0)})
            Assert.Equal("1200", f.dAmt.Text)
            Click(f, "dele")
            Assert.Contains("Successfully Deleted.", boxes.All)
            ' All four tables end empty. So the opening balance left no row in them, and the
            ' delete takes the voucher, its BankItem row and both ledger rows.
            For Each t In {"Voucher", "BankItem", "L1", "L" & id}
                Assert.Equal(0, Rows("select * from " & t).Count)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub TransferMovesAmountBetweenTwoAccounts()
        Using boxes As New MsgBoxes
            Dim fr = AddBank("State Bank", "1234", "5000")
            Dim [to] = AddBank("Union Bank", "5678", "0")
            Dim f = Open(Of BankToBankTranfer)()
            f.dAmt.Text = "2000"
            Pick(f.frBan, "State Bank")
            Pick(f.frAcno, "1234")
            Pick(f.toBan, "Union Bank")
            Pick(f.toAcno, "5678")
            ' Worked: 5000 in the source less 2000 gives 3000 in frAft; the destination holds 0,
            ' and bal shows the 2000 it will hold.
            Assert.Equal({"5000", "3000", "0", "2000"}, {f.frBal.Text, f.frAft.Text, f.toBal.Text, f.bal.Text})
            Click(f, "save")
            Dim v = f.vno.Text
            Assert.Equal(1, Rows("select * from Voucher where vNo=?", v).Count)
            ' The BankItem row is filed under the receiving account's id, but it names the paying
            ' bank.
            Assert.Equal(1, Rows("select * from BankItem where IDNo=? and vNo=? and Bank='State Bank'", [to], v).Count)
            Assert.Equal(1, Rows("select * from L" & [to] & " where vNo=? and DrCr='Cr' and Lname='State Bank-C/A, 1234' and vType='Contra' and Debit=2000 and Credit=0", v).Count)
            Assert.Equal(1, Rows("select * from L" & fr & " where vNo=? and DrCr='Dr' and Lname='Union Bank-C/A, 5678' and vType='Contra' and Debit=0 and Credit=2000", v).Count)
            Assert.Equal({"3000", "2000"}, {f.frBal.Text, f.toBal.Text})
        End Using
    End Sub

    <Fact>
    Public Sub SameAccountTwiceNoBankOrNoAmountIsRefused()
        Using boxes As New MsgBoxes
            AddBank("State Bank", "1234", "5000")
            Dim t = Open(Of BankToBankTranfer)()
            t.dAmt.Text = "100"
            Pick(t.frBan, "State Bank") : Pick(t.frAcno, "1234")
            Pick(t.toBan, "State Bank") : Pick(t.toAcno, "1234")
            Click(t, "save")
            Dim w = Open(Of CashWithdrawl)()
            w.dAmt.Text = "100"
            Click(w, "save")
            w.dAmt.Text = ""
            Pick(w.toBan, "State Bank") : Pick(w.toAcno, "1234")
            Click(w, "save")
            ' The messages arrive in order: the account creation, the same-ledger refusal, then
            ' one refusal for an amount with no bank and one for a bank with no amount. Voucher
            ' stays empty.
            Assert.Equal("Bank Successfully Created | From and To Ledgers Mst Not Be Same. | Empty Bank or Amount. | Empty Bank or Amount.", boxes.All)
            Assert.Equal(0, Rows("select * from Voucher").Count)
        End Using
    End Sub

    <Fact>
    Public Sub InvestmentLandsInDepositsMasterAndTheFdPanelListsIt()
        Using boxes As New MsgBoxes
            Dim id = AddBank("State Bank", "1234", "50000")
            Dim f = FromBank(Of Invest)("Button6")
            f.dNam.Text = "FD"
            f.dNo.Text = "FD-9"
            f.dAmt.Text = "25000"
            f.atNam.Text = "Town Branch"
            f.Note.Text = "one year"
            Pick(f.toBan, "State Bank")
            Pick(f.toAcno, "1234")
            Click(f, "save")
            Dim v = f.vno.Text
            Assert.Equal(1, Rows("select * from DepositsMaster where AssetName='FD' and AssetNo='FD-9' and vNo=? and Amount=25000 and DepoDate=?", v, f.dDat.Text).Count)
            ' 25000 of the 50000 is invested. Table L5 gets a Cr row naming the bank ledger with
            ' 25000 in Debit, and the bank's table gets a Dr row naming Deposits with 25000 in
            ' Credit.
            Assert.Equal(1, Rows("select * from L5 where vNo=? and DrCr='Cr' and Lname='State Bank-C/A, 1234' and Debit=25000 and Credit=0", v).Count)
            Assert.Equal(1, Rows("select * from L" & id & " where vNo=? and DrCr='Dr' and Lname='Deposits' and Debit=0 and Credit=25000", v).Count)
            Dim bd = FromBank(Of BankDeposit)("Button7")
            Pick(bd.dNam, "FD")
            Pick(bd.dNo, "FD-9")
            ' Picking the deposit's name and number in the deposit form brings back the amount,
            ' date, atNam text and note saved with it.
            Assert.Equal({"25000", f.dDat.Text, "Town Branch", "one year"}, {bd.amt.Text, bd.dat.Text, bd.atNam.Text, bd.Note.Text})
        End Using
    End Sub
End Class
