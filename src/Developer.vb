''' <summary>
''' Shows the message in mes: the expiry notice from MainMenu_Load, or the support text.
''' </summary>
Public Class Developer
    Private Sub close1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles close1.Click
        Me.Close()
    End Sub
End Class
