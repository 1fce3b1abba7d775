Imports System.Data.OleDb
''' <summary>
''' Checks the user and password against PASSWORD. On success the user's useStatus becomes 'y' and
''' the owner's use label shows the user; a wrong password may be tried again; Cancel ends the
''' program, as MainMenu's other checks do.
''' </summary>
Public Class login
    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        Try
            st = "select * from PASSWORD where UserName=? and Pass=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", uname.Text)
            adp.SelectCommand.Parameters.AddWithValue("?", pass.Text)
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            If r = 0 Then
                MsgBox("Wrong User Name or Password.")
                pass.Text = ""
                Exit Sub
            End If
            cn.Open()
            st = "update PASSWORD set useStatus='y' where UserName=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", uname.Text)
            cmd.ExecuteNonQuery()
            cn.Close()
            Dim menu As MainMenu = Me.Owner
            menu.use.Text = "Current User : " & uname.Text
            menu.use.Visible = True
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            cn.Close()
        End Try
    End Sub

    Private Sub cancel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel1.Click
        Environment.Exit(0)
    End Sub
End Class
