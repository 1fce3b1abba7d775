''' <summary>
''' Closes itself from Button9 and opens a new LoanEntry window from either radio button, with rd1
''' hiding that window's loan and loan1 controls first.
''' </summary>
Public Class Purchase

    Private Sub Button9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button9.Click
        Me.Close()
    End Sub

    Private Sub rd2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rd2.Click
        Dim LoanE As New LoanEntry
        LoanE.Show()

    End Sub

    Private Sub rd1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rd1.Click
        Dim LE As New LoanEntry
        ' The controls are hidden before Show, so the window first appears without them.
        LE.loan.Visible = False
        LE.loan1.Visible = False
        LE.Show()
    End Sub

    Private Sub rd1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd1.CheckedChanged

    End Sub

    Private Sub rd2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd2.CheckedChanged

    End Sub
End Class
