''' <summary>The jobs of the built forms: bags, bank accounts and deposits, the books, cash receipts, the gate pass and stock.</summary>
Public Class BuiltFormsTests
    Public Sub New()
        FreshDb()
        ' MainMenu_Load reads the table list at start; the delete loops walk it.
        Module1.loadTables()
    End Sub

    ''' <summary>Runs a form's event handler by name, as its control would.</summary>
    Private Shared Sub Run(ByVal f As Form, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        f.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(f, {f, If(e, EventArgs.Empty)})
        Application.DoEvents()
    End Sub

    ''' <summary>The rows the open report shows; the report is closed.</summary>
    Private Shared Function Report() As DataTable
        Dim rp = Application.OpenForms.OfType(Of RepotPRINT)().Single()
        Report = CType(rp.CRV1.DataSource, DataTable)
        rp.Close()
    End Function

    <Fact>
    Public Sub BagPurchaseSavesUpdatesShowsCountsAndDeletes()
        Using boxes As New MsgBoxes
            Dim f = Open(Of BagHandle)()
            Assert.Equal("1", f.rNo.Text)
            Click(f, "saveMaster")
            Assert.Contains("'Issue To / Purchase From'", boxes.All)
            f.Trd2.Checked = True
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
            Assert.Equal({"Purchase", "40", "1"}, {Scalar("select TranType from Bag"), CStr(Scalar("select Bags from Bag")), CStr(Scalar("select VNo from Bag"))})
            Assert.Equal("40", CStr(Scalar("select Production from stockBAG where SDate='10-12-2026'")))
            Assert.Equal("500", CStr(Scalar("select Credit from L1 where vNo=1")))
            Assert.Equal("500", CStr(Scalar("select Debit from L2 where vNo=1")))
            ' Update: the old entry is taken back and saved anew.
            f.bag.Text = "50"
            f.damt.Text = "625.00"
            Click(f, "updat")
            Assert.Equal("50", CStr(Scalar("select Production from stockBAG where SDate='10-12-2026'")))
            Assert.Equal("625", CStr(Scalar("select Credit from L1 where vNo=1")))
            Assert.Equal(1, Rows("select * from Voucher").Count)
            f.dp1.Value = New Date(2026, 12, 1)
            f.dp2.Value = New Date(2026, 12, 31)
            Click(f, "print")
            Assert.Equal("1", f.co.Text)
            Click(f, "Button1")
            Assert.Equal("50 Bags", f.cStock.Text)
            Click(f, "dele")
            f.Close()
            Assert.Equal(0, Rows("select * from Bag").Count)
            Assert.Equal("0", CStr(Scalar("select Production from stockBAG")))
            Assert.Equal(0, Rows("select * from L1").Count + Rows("select * from L2").Count + Rows("select * from Voucher").Count)
            Assert.EndsWith("Successfully Delete.", boxes.All)
        End Using
    End Sub
End Class
