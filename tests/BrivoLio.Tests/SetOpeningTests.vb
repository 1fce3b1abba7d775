''' <summary>SetOpening: a commodity with its opening stock, its stock table and its ledger.</summary>
Public Class SetOpeningTests
    Public Sub New()
        FreshDb()
    End Sub

    Private Function NewCommo(ByVal name As String, ByVal qty As String) As SetOpening
        Dim f = Open(Of SetOpening)()
        f.cnam.Text = name
        f.rat.Text = "25"
        f.oqty.Text = qty
        f.odat.Value = Today.AddDays(-3)
        f.uni.Text = "Kg"
        f.hsn.Text = "1006"
        Click(f, "save")
        Return f
    End Function

    <Fact>
    Public Sub SaveWritesCommoStockTableAndLedger()
        Using boxes As New MsgBoxes
            NewCommo("Urea", "120").Close()
            Dim d = Today.AddDays(-3).ToString("dd-MM-yyyy")
            Dim c = Rows("select * from Commo where Commodity='Urea'")(0)
            Assert.Equal({"Urea", "25", "120", d, "Kg", "1006"}, c.ItemArray.Select(Function(x) x.ToString).ToArray)
            Assert.Equal({d, "120", "0", "0", "0"}, Rows("select * from stockUrea")(0).ItemArray.Select(Function(x) x.ToString).ToArray)
            Dim id = Scalar("select IDno from Ledger where LName='Urea'")
            Assert.Equal(0, Rows("select * from L" & id).Count)
        End Using
    End Sub
End Class
