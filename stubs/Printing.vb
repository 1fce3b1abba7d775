' Stand-in for the printer (System.Drawing.Printing's PrintDocument, which throws here without one): it
' takes any printer name, and Print draws each page on an image and saves it as a PNG in the current folder.
Imports System.ComponentModel
Imports System.Drawing.Imaging

Namespace Global.System.Drawing.Printing
    Public Class PrinterSettings
        Public Property PrinterName As String = ""
    End Class

    Public Class PageSettings
        Public Property PaperSize As New PaperSize("A4", 827, 1169)
        Public Property Margins As New Margins(50, 50, 50, 50)
    End Class

    Public Class PrintDocument
        Inherits Component

        Public Shared Property PagesPrinted As Integer
        Public Property PrinterSettings As New PrinterSettings
        Public Property DefaultPageSettings As New PageSettings
        Public Property PrintController As PrintController

        Public Event PrintPage As PrintPageEventHandler

        Public Sub Print()
            Dim paper = DefaultPageSettings.PaperSize
            Dim m = DefaultPageSettings.Margins
            Dim pageBounds As New Rectangle(0, 0, paper.Width, paper.Height)
            Dim marginBounds As New Rectangle(m.Left, m.Top, paper.Width - m.Left - m.Right, paper.Height - m.Top - m.Bottom)
            Do
                Using page As New Bitmap(paper.Width, paper.Height), g = Graphics.FromImage(page)
                    g.Clear(Color.White)
                    Dim e As New PrintPageEventArgs(g, marginBounds, pageBounds, Nothing)
                    RaiseEvent PrintPage(Me, e)
                    PagesPrinted += 1
                    page.Save("page" & PagesPrinted & ".png", ImageFormat.Png)
                    If Not e.HasMorePages Or e.Cancel Then Exit Do
                End Using
            Loop
        End Sub
    End Class
End Namespace
