Imports System.Drawing.Printing

''' <summary>
''' The printed report, laid out as the preview lays it out.
''' </summary>
Public Class PrintTests
    Inherits SpcTest

    <Fact>
    Public Sub PreviewPageHoldsBothGridsAndBothCharts()
        AddShift(2015, 3, "3", "4", "5")
        AddShift(2015, 3, "5", "2", "5")
        Dim main As Form1 = StartMain()
        Dim pages As PreviewPageInfo() = Nothing
        WhileOpen(Of PrintPreviewDialog)(main.btnPrint, Sub(preview)
                                                             Dim controller As New PreviewPrintController
                                                             preview.Document.PrintController = controller
                                                             preview.Document.Print()
                                                             pages = controller.GetPreviewPageInfo()
                                                         End Sub)
        Dim page As Bitmap = Assert.Single(pages).Image
        ' The row headers are dark grey boxes in one column: a header and two shifts, then a header
        ' and the four summary rows.
        Dim runs As Integer = 0, inRun As Boolean = False
        For y As Integer = 0 To page.Height - 1
            Dim dark As Boolean = page.GetPixel(72, y).ToArgb() = Color.DarkGray.ToArgb()
            If dark AndAlso Not inRun Then runs += 1
            inRun = dark
        Next
        Assert.Equal(3 + 5, runs)
        ' Each chart draws its points in blue, one on each half of the page.
        Dim blue = Function(x0 As Integer) Enumerable.Range(x0, page.Width \ 2).Any(
            Function(x) Enumerable.Range(0, page.Height \ 4).Select(Function(i) page.GetPixel(x, i * 4)).Any(Function(c) c.B > 150 AndAlso c.R < 100))
        Assert.True(blue(0))
        Assert.True(blue(page.Width \ 2))
    End Sub
End Class
