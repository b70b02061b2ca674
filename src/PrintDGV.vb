' Prints a report of two DataGridViews followed by two chart images, with a preview dialog and a
' printer chooser. Print_DataGridView stores the grids and charts in Shared fields. It runs the
' document once through a preview controller to count its pages, shows the preview, and prints for
' real only when the dialog returns OK. Each run raises BeginPrint, which resets the column lists
' and row positions, and then PrintPage once per page. A page draws the first table's rows, then
' the second table's rows on the first table's columns, then the charts, with RowPos and RowPos2
' carrying the place between pages. QueryPageSettings makes every page landscape, and DrawTitle
' and DrawFooter add the heading and the "n of total" page number.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' Every member is Shared, and a run's layout lives in these fields between PrintPage calls, so
''' BeginPrint must reset them before each run.
''' </summary>
Public Class PrintDGV
    ''' <summary>
    ''' WithEvents ties the Handles clauses below to this one document; the layout run, the
    ''' preview's own run and the final print all go through it.
    ''' </summary>
    Private Shared WithEvents PrintDoc As New PrintDocument
    Private Shared PrintTitle As String = ""
    Private Shared dgv As New DataGridView
    Private Shared SelectedColumns As New List(Of String)
    Private Shared AvailableColumns As New List(Of String)
    Private Shared PrintAllRows As Boolean = True
    Private Shared FitToPageWidth As Boolean = True
    Private Shared StrFormat As StringFormat
    Private Shared StrFormatComboBox As StringFormat
    Private Shared CellButton As Button
    Private Shared CellCheckBox As CheckBox
    Private Shared CellComboBox As ComboBox
    ''' <summary>
    ''' TotalWidth is the sum of the printed column widths, used to scale them to the margin width;
    ''' CShort throws an OverflowException if that sum passes 32767. RowPos and RowPos2 are the next
    ''' rows of dgv and dg2 to print, kept across PrintPage calls so a new page resumes where the
    ''' last one stopped.
    ''' </summary>
    Private Shared TotalWidth, RowPos, RowPos2 As Short
    Private Shared NewPage As Boolean
    Private Shared PageNo, PageTotal As Short
    ''' <summary>
    ''' Parallel lists filled on page 1, one entry per printed dgv column in grid order: left edge,
    ''' width and column type. Cells of both tables are placed by index into them.
    ''' </summary>
    Private Shared ColumnLefts As New ArrayList
    Private Shared ColumnWidths As New ArrayList
    Private Shared ColumnTypes As New ArrayList
    Private Shared CellHeight, RowsPerPage As Short
    Private Shared HeaderHeight As Short = 0
    Private Shared RowHead_x As Integer = 30
    Private Shared RowHead_width As Integer = 30
    Private Shared RowHead_height As Short = 0
    Private Shared AvailableColumns2 As New List(Of String)
    Public Shared dg2 As DataGridView
    Private Shared Chart1 As Chart
    Private Shared Chart2 As Chart

    Public Shared Sub Print_DataGridView(ByVal dgv1 As DataGridView, ByVal dgv2 As DataGridView, ByVal ch1 As Chart, ByVal ch2 As Chart)
        PDB.Image = My.Resources.printer_3_16__1_
        dgv = dgv1
        dg2 = dgv2
        Chart1 = ch1
        Chart2 = ch2
        ' Visible header texts of each grid; the second list supplies the second table's header
        ' captions by position.
        AvailableColumns.Clear()
        For Each col As DataGridViewColumn In dgv.Columns
            If Not col.Visible Then Continue For
            AvailableColumns.Add(col.HeaderText)
        Next
        AvailableColumns2.Clear()
        For Each col As DataGridViewColumn In dg2.Columns
            If Not col.Visible Then Continue For
            AvailableColumns2.Add(col.HeaderText)
        Next
        PrintTitle = "Statistical Process Control"
        PrintAllRows = True
        FitToPageWidth = True
        ' The same list object is shared, not copied, so every visible dgv column is printed.
        SelectedColumns = AvailableColumns
        RowsPerPage = 0
        Dim PPVw As New PrintPreviewDialog
        PPVw.Document = PrintDoc
        ' The PrintDialog edits PrintDoc's printer settings, so a printer picked with Select
        ' Printer is the one the final Print uses.
        pdd.Document = PrintDoc
        ' The Select Printer button goes into the dialog's ToolStrip; a dialog that has none (Mono's
        ' holds a ToolBar) is given one.
        Dim PTS As ToolStrip = PPVw.Controls.OfType(Of ToolStrip)().FirstOrDefault()
        If PTS Is Nothing Then
            PTS = New ToolStrip
            PPVw.Controls.Add(PTS)
            ' Mono's own Print button (the first of its ToolBar) prints nothing; here it ends the
            ' preview with OK, so the document is printed below.
            AddHandler PPVw.Controls.OfType(Of ToolBar)().First().ButtonClick, Sub(s, ev) If ev.Button Is CType(s, ToolBar).Buttons(0) Then PPVw.DialogResult = Windows.Forms.DialogResult.OK
        End If
        PTS.Items.Add(PDB)
        PPVw.ShowIcon = False
        ' A run that shows nothing lays the report out once; the page it ends on is the total that
        ' every footer gives.
        PrintDoc.PrintController = New PreviewPrintController
        PrintDoc.Print()
        PageTotal = PageNo
        Dim Result As DialogResult = PPVw.ShowDialog
        ' Disposing the closed dialog frees the Select Printer button for the next one.
        PPVw.Dispose()
        ' Mono's preview leaves its own controller on the document: Print would only preview again,
        ' and the next preview would send its pages to this closed one.
        PrintDoc.PrintController = New StandardPrintController
        If Result <> Windows.Forms.DialogResult.OK Then Return
        ' BeginPrint resets PageNo and the row positions, so this run lays out the same pages that
        ' gave PageTotal.
        PrintDoc.Print()
    End Sub
    Private Shared Sub PrintDoc_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDoc.BeginPrint
        ' Raised at the start of each Print. Everything PrintPage carries across pages is set back
        ' here: the formats, the column lists (refilled on page 1), the row positions and PageNo.
        StrFormat = New StringFormat
        StrFormat.Alignment = StringAlignment.Center
        StrFormat.LineAlignment = StringAlignment.Center
        StrFormat.Trimming = StringTrimming.EllipsisCharacter
        StrFormatComboBox = New StringFormat
        StrFormatComboBox.LineAlignment = StringAlignment.Center
        StrFormatComboBox.FormatFlags = StringFormatFlags.NoWrap
        StrFormatComboBox.Trimming = StringTrimming.EllipsisCharacter
        ColumnLefts.Clear()
        ColumnWidths.Clear()
        ColumnTypes.Clear()
        CellHeight = 0
        RowsPerPage = 0
        CellButton = New Button
        CellCheckBox = New CheckBox
        CellComboBox = New ComboBox
        TotalWidth = 0
        ' The same filter PrintPage uses, so the scaled widths there add up to the margin width.
        For Each GridCol As DataGridViewColumn In dgv.Columns
            If Not GridCol.Visible Then Continue For
            If Not SelectedColumns.Contains(GridCol.HeaderText) Then Continue For
            TotalWidth += CShort(GridCol.Width)
        Next
        PageNo = 1 : NewPage = True : RowPos = 0 : RowPos2 = 0
    End Sub

    Private Shared WithEvents PDB As New ToolStripButton("Select Printer")
    Private Shared pdd As New PrintDialog
    Private Shared Sub PDB_Click(sender As Object, e As EventArgs) Handles PDB.Click
        pdd.ShowDialog()
    End Sub
    Private Shared Sub PrintDoc_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDoc.PrintPage
        ' TopMargin is this page's running y position, moved down by each header and row. Left
        ' starts 30 right of the margin, next to the 60-wide row-header column drawn left of the
        ' first column.
        Dim TopMargin As Short = CShort(e.MarginBounds.Top)
        Dim Left As Short = CShort(e.MarginBounds.Left) + 30
        ' Column geometry is built only on the first page of each run, because BeginPrint has just
        ' cleared the lists and set PageNo to 1.
        If PageNo = 1 Then
            For Each GridCol As DataGridViewColumn In dgv.Columns
                If Not GridCol.Visible Then Continue For
                If Not SelectedColumns.Contains(GridCol.HeaderText) Then Continue For
                Dim ColWidth As Short
                If FitToPageWidth Then
                    ' The expression reduces to Width times margin width over TotalWidth. Example:
                    ' widths 100 and 200, TotalWidth 300 and margin width 900 give 300 and 600,
                    ' floored to whole units.
                    ColWidth = CShort(Math.Floor(GridCol.Width / TotalWidth * TotalWidth * (e.MarginBounds.Width / TotalWidth)))
                Else
                    ColWidth = CShort(GridCol.Width)
                End If
                Dim size As SizeF = e.Graphics.MeasureString(GridCol.HeaderText, GridCol.InheritedStyle.Font, ColWidth)
                ' Overwritten for each column, so the last printed column's measured header height
                ' plus 11 sets the header row height for both tables.
                HeaderHeight = CShort(size.Height + 11)
                ColumnLefts.Add(Left)
                ColumnWidths.Add(ColWidth)
                ColumnTypes.Add(GridCol.GetType)
                Left += ColWidth
            Next
        End If
        ' Runs until the page is full or dgv's rows are used up; a skipped row still advances
        ' RowPos.
        While RowPos <= dgv.Rows.Count - 1
            Dim GridRow As DataGridViewRow = dgv.Rows(RowPos)
            If GridRow.IsNewRow Then RowPos += 1 : Continue While
            If Not PrintAllRows AndAlso Not GridRow.Selected Then RowPos += 1 : Continue While

            CellHeight = CShort(GridRow.Height)
            ' A row that would reach the bottom margin is left for the next page. RowPos is not
            ' advanced, so that row is drawn first there, under a fresh header. Example: margin
            ' top 100, height 650, TopMargin 730 and a row of 22 give 752 >= 750, so the page
            ' ends.
            If TopMargin + CellHeight >= e.MarginBounds.Height + e.MarginBounds.Top Then
                DrawFooter(e)
                NewPage = True
                PageNo += 1 : e.HasMorePages = True
                Return
            End If
            If NewPage Then
                DrawTitle(e)
                ' The corner box sits left of the first column: with ColumnLefts(0) at 130 it
                ' spans 70 to 130.
                RowHead_x = ColumnLefts(0) - 60
                RowHead_width = 60
                RowHead_height = HeaderHeight
                e.Graphics.FillRectangle(New SolidBrush(Drawing.Color.DarkGray), New Rectangle(RowHead_x, TopMargin, RowHead_width, RowHead_height))
                e.Graphics.DrawRectangle(Pens.Black, New Rectangle(RowHead_x, TopMargin, RowHead_width, RowHead_height))
                e.Graphics.DrawString("  ", dgv.Rows(0).InheritedStyle.Font, New SolidBrush(dgv.Rows(0).InheritedStyle.ForeColor), New RectangleF(RowHead_x, TopMargin, RowHead_width, RowHead_height), StrFormat)
                TopMargin = e.MarginBounds.Top
                Dim ColCount As Short = 0
                For Each GridCol As DataGridViewColumn In dgv.Columns
                    If Not GridCol.Visible Then Continue For
                    If Not SelectedColumns.Contains(GridCol.HeaderText) Then Continue For
                    e.Graphics.FillRectangle(New SolidBrush(Drawing.Color.LightGray), New Rectangle(ColumnLefts(ColCount), TopMargin, ColumnWidths(ColCount), HeaderHeight))
                    e.Graphics.DrawRectangle(Pens.Black, New Rectangle(ColumnLefts(ColCount), TopMargin, ColumnWidths(ColCount), HeaderHeight))
                    e.Graphics.DrawString(GridCol.HeaderText, GridCol.InheritedStyle.Font, New SolidBrush(GridCol.InheritedStyle.ForeColor), New RectangleF(ColumnLefts(ColCount), TopMargin, ColumnWidths(ColCount), HeaderHeight), StrFormat)
                    ColCount += 1
                Next
                NewPage = False
                TopMargin += HeaderHeight
            End If

            Dim CellCount As Short = 0
            For Each GridCell As DataGridViewCell In GridRow.Cells
                If Not GridCell.OwningColumn.Visible Then Continue For
                If Not SelectedColumns.Contains(GridCell.OwningColumn.HeaderText) Then Continue For

                ' The row header cell is drawn once per row, beside its first printed cell, with
                ' the row header's value as its text.
                If CellCount = 0 Then
                    e.Graphics.FillRectangle(New SolidBrush(Drawing.Color.DarkGray), New Rectangle(RowHead_x, TopMargin, RowHead_width, CellHeight))
                    e.Graphics.DrawRectangle(Pens.Black, New Rectangle(RowHead_x, TopMargin, RowHead_width, CellHeight))
                    Dim x As String = dgv.Rows(GridCell.RowIndex).HeaderCell.Value
                    e.Graphics.DrawString(x, dgv.Rows(0).InheritedStyle.Font, New SolidBrush(dgv.Rows(0).InheritedStyle.ForeColor), New RectangleF(RowHead_x, TopMargin, RowHead_width, CellHeight), StrFormat)
                End If
                ' Only text box and link columns get their value drawn; cells of other column
                ' types get just a border. CellCount indexes ColumnTypes correctly because the
                ' same visibility and selection filter built that list.
                If ColumnTypes(CellCount) Is GetType(DataGridViewTextBoxColumn) OrElse ColumnTypes(CellCount) Is GetType(DataGridViewLinkColumn) Then
                    e.Graphics.DrawString("" & GridCell.Value, GridCell.InheritedStyle.Font, New SolidBrush(GridCell.InheritedStyle.ForeColor), New RectangleF(ColumnLefts(CellCount), TopMargin, ColumnWidths(CellCount), CellHeight), StrFormat)
                End If
                e.Graphics.DrawRectangle(Pens.Black, New Rectangle(ColumnLefts(CellCount), TopMargin, ColumnWidths(CellCount), CellHeight))
                CellCount += 1
            Next
            TopMargin += CellHeight
            RowPos += 1
            ' Only rows drawn on page 1 are counted; with none, the report's last page has no footer.
            If PageNo = 1 Then RowsPerPage += 1
        End While

        ' A month with no shifts has no row to start the first table's page, so its title is drawn
        ' here.
        If dgv.Rows.Count = 0 Then DrawTitle(e)
        ' Reached only after all of dgv's rows are printed, since a page break inside the first
        ' table returns above. On later pages TopMargin is still the margin top here.
        TopMargin += 10
        ' The second table starts 10 below the first with its own header row. RowPos2 is Shared,
        ' so a page that breaks inside it resumes there, after the whole first table.
        NewPage = True
        While RowPos2 <= dg2.Rows.Count - 1
            Dim GridRow As DataGridViewRow = dg2.Rows(RowPos2)
            If GridRow.IsNewRow Then RowPos2 += 1 : Continue While
            If Not PrintAllRows AndAlso Not GridRow.Selected Then RowPos2 += 1 : Continue While

            CellHeight = CShort(GridRow.Height)
            ' Same break rule as the first table; RowPos2 stays on the row that did not fit, so it
            ' opens the next page under a repeated header.
            If TopMargin + CellHeight >= e.MarginBounds.Height + e.MarginBounds.Top Then
                DrawFooter(e)
                NewPage = True
                PageNo += 1 : e.HasMorePages = True
                Return
            End If
            If NewPage Then
                RowHead_x = ColumnLefts(0) - 60
                RowHead_width = 60
                RowHead_height = HeaderHeight
                e.Graphics.FillRectangle(New SolidBrush(Drawing.Color.DarkGray), New Rectangle(RowHead_x, TopMargin, RowHead_width, RowHead_height))
                e.Graphics.DrawRectangle(Pens.Black, New Rectangle(RowHead_x, TopMargin, RowHead_width, RowHead_height))
                e.Graphics.DrawString("  ", dg2.Rows(0).InheritedStyle.Font, New SolidBrush(dg2.Rows(0).InheritedStyle.ForeColor), New RectangleF(RowHead_x, TopMargin, RowHead_width, RowHead_height), StrFormat)

                Dim ColCount As Short = 0
                ' The second table's header reuses dgv's column filter, positions, widths and
                ' fonts, and takes only the text from dg2's visible column at the same index.
                For Each GridCol As DataGridViewColumn In dgv.Columns
                    If Not GridCol.Visible Then Continue For
                    If Not SelectedColumns.Contains(GridCol.HeaderText) Then Continue For
                    ' The header row covers the smaller of dg2's visible column count and dgv's
                    ' printed column count.
                    If ColCount = AvailableColumns2.Count Then Exit For
                    e.Graphics.FillRectangle(New SolidBrush(Drawing.Color.LightGray), New Rectangle(ColumnLefts(ColCount), TopMargin, ColumnWidths(ColCount), HeaderHeight))
                    e.Graphics.DrawRectangle(Pens.Black, New Rectangle(ColumnLefts(ColCount), TopMargin, ColumnWidths(ColCount), HeaderHeight))
                    e.Graphics.DrawString(AvailableColumns2(ColCount), GridCol.InheritedStyle.Font, New SolidBrush(GridCol.InheritedStyle.ForeColor), New RectangleF(ColumnLefts(ColCount), TopMargin, ColumnWidths(ColCount), HeaderHeight), StrFormat)
                    ColCount += 1
                Next
                NewPage = False
                TopMargin += HeaderHeight
            End If

            Dim CellCount2 As Short = 0
            ' Each visible dg2 cell is placed by its position in dgv's printed columns; those past
            ' dgv's last printed column are left out.
            For Each GridCell As DataGridViewCell In GridRow.Cells
                If Not GridCell.OwningColumn.Visible Then Continue For
                If CellCount2 = ColumnTypes.Count Then Exit For
                If CellCount2 = 0 Then
                    e.Graphics.FillRectangle(New SolidBrush(Drawing.Color.DarkGray), New Rectangle(RowHead_x, TopMargin, RowHead_width, CellHeight))
                    e.Graphics.DrawRectangle(Pens.Black, New Rectangle(RowHead_x, TopMargin, RowHead_width, CellHeight))
                    Dim x As String = dg2.Rows(GridCell.RowIndex).HeaderCell.Value
                    e.Graphics.DrawString(x, dg2.Rows(0).InheritedStyle.Font, New SolidBrush(dg2.Rows(0).InheritedStyle.ForeColor), New RectangleF(RowHead_x, TopMargin, RowHead_width, CellHeight), StrFormat)
                End If
                If ColumnTypes(CellCount2) Is GetType(DataGridViewTextBoxColumn) OrElse ColumnTypes(CellCount2) Is GetType(DataGridViewLinkColumn) Then
                    e.Graphics.DrawString("" & GridCell.Value, GridCell.InheritedStyle.Font, New SolidBrush(GridCell.InheritedStyle.ForeColor), New RectangleF(ColumnLefts(CellCount2), TopMargin, ColumnWidths(CellCount2), CellHeight), StrFormat)
                End If
                e.Graphics.DrawRectangle(Pens.Black, New Rectangle(ColumnLefts(CellCount2), TopMargin, ColumnWidths(CellCount2), CellHeight))
                CellCount2 += 1
            Next
            TopMargin += CellHeight
            RowPos2 += 1
            ' Rows of the second table on page 1 count too, so a first page holding rows of either
            ' table gives the report its footers.
            If PageNo = 1 Then RowsPerPage += 1
        End While

        ' A landscape page 1100 wide and 850 high gives charts 510 wide and 193 high.
        Dim ChartWidth As Integer = CInt(e.PageBounds.Width / 2) - 40
        Dim ChartHeight As Integer = CInt(e.PageBounds.Height / 3) - 90
        ' TitleBounds starts 20 below the last row drawn; its height is replaced below by the
        ' title's measured height.
        Dim TitleBounds As New Rectangle(e.MarginBounds.X, TopMargin + 20, e.MarginBounds.Width, e.MarginBounds.Height)
        Dim stream As New MemoryStream
        ' The chart is rendered to PNG at its on-screen size and then scaled into Chart1Bounds when
        ' drawn.
        Chart1.SaveImage(stream, Imaging.ImageFormat.Png)
        Dim ImageFromStream As New Bitmap(stream)
        ' X is a fixed 50 from the page edge, not from the margin; Chart2 starts at ChartWidth +
        ' 40, which is 550 for the 510-wide example.
        Dim Chart1Bounds As New Rectangle(50, TopMargin + 20, ChartWidth, ChartHeight)
        Dim MyFont As New Font("Times New Roman", 16)
        Dim Text As String = String.Empty
        If Chart1.Titles.Count > 0 Then
            Text = Chart1.Titles.Item(0).Text
        End If
        Dim Strsize As SizeF = e.Graphics.MeasureString(Text, MyFont)
        TitleBounds.Height = CInt(Strsize.Height)
        Dim stf As New StringFormat()
        stf.Alignment = StringAlignment.Center
        ' The first chart's title is centred across the margin width, 20 below the tables, with
        ' TitleBounds cut to the text height; both charts start under it.
        Chart1Bounds.Y = TitleBounds.Bottom
        ' Charts that would pass the bottom margin go to the next page, after the tables.
        If Chart1Bounds.Bottom >= e.MarginBounds.Bottom Then
            ' No part of the charts goes on this page. The next PrintPage call finds both row
            ' positions past the end, skips both tables and draws the charts from the margin top
            ' plus 10.
            ImageFromStream.Dispose() : stream.Dispose()
            DrawFooter(e)
            PageNo += 1 : e.HasMorePages = True
            Return
        End If
        e.Graphics.DrawString(Text, MyFont, Brushes.Black, TitleBounds, stf)

        e.Graphics.DrawImage(ImageFromStream, Chart1Bounds)
        Dim stream2 As New MemoryStream
        Chart2.SaveImage(stream2, Imaging.ImageFormat.Png)
        Dim ImageFromStream2 As New Bitmap(stream2)
        ' Same top and height as Chart1, so Chart1's bottom check covers both charts.
        Dim Chart2Bounds As New Rectangle(ChartWidth + 40, TitleBounds.Bottom, ChartWidth, ChartHeight)
        e.Graphics.DrawImage(ImageFromStream2, Chart2Bounds)
        ImageFromStream.Dispose() : ImageFromStream2.Dispose()
        stream.Dispose() : stream2.Dispose()
        ' With no rows counted on page 1 the footer is skipped, and HasMorePages keeps its default
        ' of False.
        If RowsPerPage = 0 Then Exit Sub


        ' On the last page the footer shows PageNo, which is the value the layout run stores as
        ' PageTotal.
        DrawFooter(e)
        e.HasMorePages = False
    End Sub
    ''' <summary>
    ''' Draws the title at the left and the date and time at the right, above the top margin.
    ''' </summary>
    Private Shared Sub DrawTitle(ByVal e As PrintPageEventArgs)
        ' Placed 13 above the measured height of the bold title, so the title's bottom sits just
        ' above MarginBounds.Top.
        e.Graphics.DrawString(PrintTitle, New Font(dgv.Font, FontStyle.Bold), Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top - e.Graphics.MeasureString(PrintTitle, New Font(dgv.Font, FontStyle.Bold), e.MarginBounds.Width).Height - 13)
        Dim s As String
        s = Now.ToLongDateString + " " + Now.ToShortTimeString
        ' The date is right-aligned by subtracting its measured width from the margin width, and
        ' it uses the title's y so both sit on one line.
        e.Graphics.DrawString(s, New Font(dgv.Font, FontStyle.Bold), Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width - e.Graphics.MeasureString(s, New Font(dgv.Font, FontStyle.Bold), e.MarginBounds.Width).Width), e.MarginBounds.Top - e.Graphics.MeasureString(PrintTitle, New Font(dgv.Font, FontStyle.Bold), e.MarginBounds.Width).Height - 13)
    End Sub
    Private Shared Sub DrawFooter(ByVal e As PrintPageEventArgs)
        ' Example: page 1 of a report laid out on 3 pages gives "1 of 3".
        Dim PageNum As String = PageNo.ToString + " of " + PageTotal.ToString
        ' Centred by halving the space left beside the text: margin left 50, width 1000 and a text
        ' 40 wide give x 530. The y is 31 below the bottom margin.
        e.Graphics.DrawString(PageNum, dgv.Font, Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width - e.Graphics.MeasureString(PageNum, dgv.Font, e.MarginBounds.Width).Width) / 2, e.MarginBounds.Top + e.MarginBounds.Height + 31)
    End Sub

    Private Shared Sub PrintDoc_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintDoc.QueryPageSettings
        ' Raised before every page of every run, so the layout run, the preview and the print all
        ' use landscape pages, which the chart sizes rely on.
        e.PageSettings.Landscape = True
    End Sub
End Class
