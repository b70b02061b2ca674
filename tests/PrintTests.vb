Imports System.Drawing.Printing

''' <summary>
''' The printed report, laid out as the preview lays it out.
''' </summary>
Public Class PrintTests
    Inherits SpcTest

    ''' <summary>
    ''' Presses Print and lays the report out again while the preview is open.
    ''' </summary>
    Private Function PreviewPages(ByVal main As Form1) As PreviewPageInfo()
        Dim pages As PreviewPageInfo() = Nothing
        Dim failure As Exception = Nothing
        WhileOpen(Of PrintPreviewDialog)(main.btnPrint, Sub(preview)
                                                             Dim controller As New PreviewPrintController
                                                             preview.Document.PrintController = controller
                                                             Try
                                                                 preview.Document.Print()
                                                             Catch ex As Exception
                                                                 failure = ex
                                                             End Try
                                                             pages = controller.GetPreviewPageInfo()
                                                         End Sub)
        Assert.Null(failure)
        Return pages
    End Function

    ''' <summary>
    ''' Counts the dark grey row header boxes down the page's row header column.
    ''' </summary>
    Private Shared Function RowHeaders(ByVal page As Bitmap) As Integer
        Dim runs As Integer = 0, inRun As Boolean = False
        For y As Integer = 0 To page.Height - 1
            Dim dark As Boolean = page.GetPixel(72, y).ToArgb() = Color.DarkGray.ToArgb()
            If dark AndAlso Not inRun Then runs += 1
            inRun = dark
        Next
        Return runs
    End Function

    ''' <summary>
    ''' Tells whether a chart line (blue) is drawn on the half of the page that starts at x0.
    ''' </summary>
    Private Shared Function Blue(ByVal page As Bitmap, ByVal x0 As Integer) As Boolean
        Return Enumerable.Range(x0, page.Width \ 2).Any(
            Function(x) Enumerable.Range(0, page.Height \ 4).Select(Function(i) page.GetPixel(x, i * 4)).Any(Function(c) c.B > 150 AndAlso c.R < 100))
    End Function

    <Fact>
    Public Sub PreviewPageHoldsBothGridsAndBothCharts()
        AddShift(2015, 3, "3", "4", "5")
        AddShift(2015, 3, "5", "2", "5")
        Dim main As Form1 = StartMain()
        Dim page As Bitmap = Assert.Single(PreviewPages(main)).Image
        ' A header and two shifts, then a header and the four summary rows.
        Assert.Equal(3 + 5, RowHeaders(page))
        ' Each chart on its own half of the page.
        Assert.True(Blue(page, 0))
        Assert.True(Blue(page, page.Width \ 2))
        ' The first chart's title stands between the tables and the charts: taking it away changes
        ' nothing above the tables' end.
        main.Chart1.Titles(0).Text = ""
        Dim untitled As Bitmap = Assert.Single(PreviewPages(main)).Image
        Dim tablesEnd As Integer = Enumerable.Range(0, page.Height).Last(Function(y) page.GetPixel(72, y).ToArgb() = Color.DarkGray.ToArgb())
        Assert.True(Enumerable.Range(0, page.Width).All(Function(x) Enumerable.Range(100, tablesEnd - 100).All(Function(y) page.GetPixel(x, y) = untitled.GetPixel(x, y))))
    End Sub

    <Fact>
    Public Sub LongMonthsBreakTheirPagesWithEachRowAndChartOnce()
        For i As Integer = 1 To 24
            AddShift(2015, 3, "3", "4", "5")
        Next
        For i As Integer = 1 To 7
            AddShift(2015, 4, "3", "4", "5")
        Next
        For i As Integer = 1 To 28
            AddShift(2015, 5, "3", "4", "5")
        Next
        Dim main As Form1 = StartMain()
        ' March breaks inside the summary rows: the next page holds a header, the other three rows
        ' and the charts.
        Dim pages As PreviewPageInfo() = PreviewPages(main)
        Assert.Equal({1 + 24 + 1 + 1, 1 + 3}, pages.Select(Function(p) RowHeaders(p.Image)))
        Assert.True(Blue(pages(1).Image, 0) AndAlso Blue(pages(1).Image, pages(1).Image.Width \ 2))
        Dim march As PreviewPageInfo() = pages
        ' April's tables fill most of the page, and the charts go to the next one.
        main.cboMonth.SelectedIndex = 3
        pages = PreviewPages(main)
        Assert.Equal({1 + 7 + 1 + 4, 0}, pages.Select(Function(p) RowHeaders(p.Image)))
        Assert.True(Blue(pages(1).Image, 0) AndAlso Blue(pages(1).Image, pages(1).Image.Width \ 2))
        ' May's 28 shifts fill page 1 and its charts fit on page 2, so its footers, below the
        ' bottom margin, read as March's: "1 of 2" and "2 of 2".
        main.cboMonth.SelectedIndex = 4
        pages = PreviewPages(main)
        Dim footer = Function(page As Bitmap) Enumerable.Range(751, 99).SelectMany(Function(y) Enumerable.Range(0, page.Width).Select(Function(x) page.GetPixel(x, y)))
        Assert.Equal(2, pages.Length)
        Assert.True(pages.Zip(march, Function(a, b) footer(a.Image).SequenceEqual(footer(b.Image))).All(Function(same) same))
    End Sub

    <Fact>
    Public Sub EmptyCellsAndHiddenDaysPrint()
        AddShift(2015, 3, "3", "4", "5")
        Dim main As Form1 = StartMain()
        main.dgv.Rows(0).Cells(1).Value = Nothing
        main.dgv.Columns(0).Visible = False
        main.dgv2.Columns(0).Visible = False
        Dim page As Bitmap = Assert.Single(PreviewPages(main)).Image
        Assert.Equal(1 + 1 + 1 + 4, RowHeaders(page))
    End Sub

    <Fact>
    Public Sub EveryPrintShowsTheReportWithSelectPrinter()
        AddShift(2015, 3, "3", "4", "5")
        Dim main As Form1 = StartMain()
        For n As Integer = 1 To 2
            Dim shown As Bitmap = Nothing
            Dim selectPrinter As Boolean
            WhileOpen(Of PrintPreviewDialog)(main.btnPrint, Sub(preview)
                                                                 Dim view As PrintPreviewControl = preview.PrintPreviewControl
                                                                 shown = New Bitmap(view.Width, view.Height)
                                                                 view.DrawToBitmap(shown, New Rectangle(Point.Empty, view.Size))
                                                                 selectPrinter = preview.Controls.OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)).Single(Function(i) i.Text = "Select Printer").Visible
                                                             End Sub)
            ' The shown page holds the report's row headers.
            Assert.True(Enumerable.Range(0, shown.Width).Any(Function(x) Enumerable.Range(0, shown.Height).Any(
                Function(y) shown.GetPixel(x, y).ToArgb() = Color.DarkGray.ToArgb())), "preview " & n)
            Assert.True(selectPrinter, "Select Printer " & n)
        Next
        Assert.Equal(0, Boxes)
    End Sub

    <Fact>
    Public Sub MonthWithNoShiftsPrintsOnePage()
        Dim main As Form1 = StartMain()
        Dim page As Bitmap = Assert.Single(PreviewPages(main)).Image
        ' Only the header and the four summary rows.
        Assert.Equal(1 + 4, RowHeaders(page))
        Assert.Equal(0, Boxes)
    End Sub
End Class
