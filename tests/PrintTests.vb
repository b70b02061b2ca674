Imports System.Drawing.Printing

Public Class PrintTests
    Inherits SpcTest

    <Fact>
    Public Sub PrintLaysOutThePreview()
        AddShift(2015, 3, "3", "4", "5")
        Dim main As Form1 = StartMain()
        Dim pages As PreviewPageInfo() = Nothing
        Dim fault As Exception = Nothing
        Dim watcher As New Timer With {.Interval = 100}
        AddHandler watcher.Tick, Sub()
                                     Dim preview As PrintPreviewDialog = Application.OpenForms.OfType(Of PrintPreviewDialog)().FirstOrDefault()
                                     If preview Is Nothing Then Return
                                     watcher.Stop()
                                     Try
                                         Dim pc As New PreviewPrintController
                                         preview.Document.PrintController = pc
                                         preview.Document.Print()
                                         pages = pc.GetPreviewPageInfo()
                                     Catch ex As Exception
                                         fault = ex
                                     End Try
                                     preview.Close()
                                 End Sub
        watcher.Start()
        main.btnPrint.PerformClick()
        Assert.Null(fault)
        Assert.Equal(1, pages.Length)
        pages(0).Image.Save("/tmp/page.png", Imaging.ImageFormat.Png)
    End Sub
End Class
