''' <summary>SetOpening: a commodity with its opening stock, its stock table and its ledger.</summary>
Public Class SetOpeningTests
    ''' <summary>
    ''' Each test starts from FreshDb, so row counts such as 0 and 1 below hold only because no
    ''' earlier test's data is present.
    ''' </summary>
    Public Sub New()
        FreshDb()
    End Sub

    ''' <summary>
    ''' Fills the form with a fixed rate of 25, unit Kg, HSN 1006 and an opening date three days
    ''' back, then clicks save; the caller must close the returned form.
    ''' </summary>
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
            ' The date is formatted dd-MM-yyyy because the table values are compared as strings.
            Dim d = Today.AddDays(-3).ToString("dd-MM-yyyy")
            Dim c = Rows("select * from Commo where Commodity='Urea'")(0)
            ' The Commo columns are checked in order: name, rate, opening quantity, date, unit,
            ' HSN.
            Assert.Equal({"Urea", "25", "120", d, "Kg", "1006"}, c.ItemArray.Select(Function(x) x.ToString).ToArray)
            Assert.Equal({d, "120", "0", "0", "0"}, Rows("select * from stockUrea")(0).ItemArray.Select(Function(x) x.ToString).ToArray)
            Dim id = Scalar("select IDno from Ledger where LName='Urea'")
            ' The commodity's ledger table is named L plus its IDno, and it starts with no rows.
            Assert.Equal(0, Rows("select * from L" & id).Count)
        End Using
    End Sub

    <Fact>
    Public Sub StockRegisterAndGenerateShowTheOpeningQuantity()
        Using boxes As New MsgBoxes
            NewCommo("Urea", "120").Close()
            Dim s = Open(Of stock)()
            Click(s, "creat")
            s.dp1.Value = Today.AddDays(-3)
            s.dp2.Value = Today
            Click(s, "weekly")
            ' Report forms opened by the weekly click are closed, so none stays open after this
            ' test.
            For Each f In Application.OpenForms.Cast(Of Form).ToList()
                If TypeOf f Is RepotPRINT Then f.Close()
            Next
            s.Close()
            Dim t = Rows("select Commodity, Opening, Closing from CommoStockTemp")
            Assert.Equal(1, t.Count)
            ' An opening of 120 with no movement gives a closing of 120, and the label carries the
            ' HSN.
            Assert.Equal({"Urea ( HSN - 1006 )", "120", "120"}, t(0).ItemArray.Select(Function(x) x.ToString).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyNameAndDuplicateAreRefused()
        Using boxes As New MsgBoxes
            NewCommo("", "5").Close()
            Assert.Contains("Empty Data.", boxes.Texts)
            Assert.Equal(0, Rows("select * from Commo").Count)
            NewCommo("Urea", "120").Close()
            NewCommo("Urea", "7").Close()
            Assert.Contains("Commodity already present.", boxes.Texts)
            Assert.Equal(1, Rows("select * from Commo").Count)
            Assert.Equal(1, Rows("select * from Ledger where LName='Urea'").Count)
            ' The duplicate save with 7 added nothing, so the sum stays 120.
            Assert.Equal("120", Scalar("select sum(Opening) from stockUrea").ToString)
        End Using
    End Sub
End Class
