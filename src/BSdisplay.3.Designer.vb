Partial Class BSdisplay
    Inherits System.Windows.Forms.Form

End Class
