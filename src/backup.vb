''' <summary>
''' Closes the connection and copies PesticideRetail.mdb to the file named in fname, or to a file
''' named with today's date, then says where the copy is.
''' </summary>
Public Class backup
    Private Sub bak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bak.Click
        Try
            cn.Close()
            Dim target As String = fname.Text
            If target = "" Then target = "PesticideRetail-" & Format(Now, "dd-MM-yyyy") & ".mdb"
            IO.File.Copy("PesticideRetail.mdb", target, True)
            MsgBox("Backup saved to " & IO.Path.GetFullPath(target))
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub close1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles close1.Click
        Me.Close()
    End Sub
End Class
