' Stand-in for System.Windows.Forms.DataVisualization.Charting, whose Mono build throws
' NotImplementedException as soon as a ChartArea or Title is added. It holds only the members that
' Form1 and PrintDGV call, and draws the same picture on screen and in SaveImage: the title, the
' axes, and the points of each series joined by a line.
Imports System.Collections.ObjectModel
Imports System.Drawing.Imaging
Imports System.IO

Namespace Global.System.Windows.Forms.DataVisualization.Charting
    Public Enum SeriesChartType
        Line
    End Enum

    Public Class Title
        Public Property Text As String

        Public Sub New(ByVal text As String)
            Me.Text = text
        End Sub
    End Class

    Public Class ChartArea
        Public Property Name As String
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Public Sub AddXY(ByVal xValue As Double, ByVal yValue As Double)
            Add(New DataPoint With {.XValue = xValue, .YValues = {yValue}})
        End Sub
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartType As SeriesChartType
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class Chart
        Inherits Control

        Public ReadOnly Property Titles As New Collection(Of Title)
        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Series As New Collection(Of Series)

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Draw(e.Graphics)
        End Sub

        Public Sub SaveImage(ByVal imageStream As Stream, ByVal format As ImageFormat)
            Using bmp As New Bitmap(Math.Max(Width, 1), Math.Max(Height, 1))
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(BackColor)
                    Draw(g)
                End Using
                bmp.Save(imageStream, format)
            End Using
        End Sub

        Private Sub Draw(ByVal g As Graphics)
            Dim titleHeight As Integer = 0
            ' Only the first title is drawn, whereas the real Chart draws every title in Titles.
            If Titles.Count > 0 Then
                Dim titleFont As New Font(Font, FontStyle.Bold)
                titleHeight = CInt(g.MeasureString(Titles(0).Text, titleFont).Height) + 4
                g.DrawString(Titles(0).Text, titleFont, Brushes.Black, New RectangleF(0, 2, Width, titleHeight), New StringFormat With {.Alignment = StringAlignment.Center})
            End If
            Dim plot As New Rectangle(40, titleHeight + 6, Width - 50, Height - titleHeight - 26)
            If plot.Width <= 0 OrElse plot.Height <= 0 Then Return
            g.DrawLine(Pens.Black, plot.Left, plot.Top, plot.Left, plot.Bottom)
            g.DrawLine(Pens.Black, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
            Dim points As List(Of DataPoint) = Series.SelectMany(Function(s) s.Points).ToList()
            If points.Count = 0 Then Return
            Dim minX As Double = points.Min(Function(p) p.XValue), maxX As Double = points.Max(Function(p) p.XValue)
            Dim minY As Double = Math.Min(0, points.Min(Function(p) p.YValues(0)))
            Dim maxY As Double = Math.Max(minY + 1, points.Max(Function(p) p.YValues(0)))
            g.DrawString(maxY.ToString("0.##"), Font, Brushes.Black, 0, plot.Top - 6)
            g.DrawString(minY.ToString("0.##"), Font, Brushes.Black, 0, plot.Bottom - 6)
            g.DrawString(minX.ToString(), Font, Brushes.Black, plot.Left, plot.Bottom + 2)
            g.DrawString(maxX.ToString(), Font, Brushes.Black, plot.Right - 12, plot.Bottom + 2)
            ' ChartType and ChartAreas are never read here, so a series of any chart type is drawn
            ' this same way; the real Chart draws each series by its ChartType inside its chart
            ' area.
            For Each s As Series In Series
                Dim pixels As PointF() = s.Points.Select(Function(p) New PointF(
                    CSng(plot.Left + If(maxX = minX, 0, (p.XValue - minX) / (maxX - minX) * plot.Width)),
                    CSng(plot.Bottom - (p.YValues(0) - minY) / (maxY - minY) * plot.Height))).ToArray()
                If pixels.Length > 1 Then g.DrawLines(Pens.Blue, pixels)
                For Each px As PointF In pixels
                    g.FillEllipse(Brushes.Blue, px.X - 2, px.Y - 2, 4, 4)
                Next
            Next
        End Sub
    End Class
End Namespace
