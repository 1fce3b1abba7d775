''' <summary>The jobs of the built forms that the build issue names, and the Jet rules of the database stand-in.</summary>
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
End Class
