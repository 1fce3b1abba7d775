Partial Class DailySheetBank
    Inherits System.Windows.Forms.Form

    Public WithEvents comAdd1 As System.Windows.Forms.TextBox
    Public WithEvents comAdd2 As System.Windows.Forms.TextBox
End Class
