''' <summary>
''' The summary rows under the shifts and the X-bar and R charts drawn from them.
''' </summary>
Public Class SummaryTests
    Inherits SpcTest

    ''' <summary>
    ''' Reads column j of every row, in row order, as Double, so one assertion checks the average,
    ''' max, min and range of one reading column together.
    ''' </summary>
    Private Shared Function Column(ByVal grid As DataGridView, ByVal j As Integer) As Double()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CDbl(r.Cells(j).Value)).ToArray()
    End Function

    <Fact>
    Public Sub SummaryRowsAndChartsFollowTheReadings()
        AddShift(2015, 3, "3", "5", "2", "1", "12")
        AddShift(2015, 3, "6", "5", "4", "2", "11.2")
        ' The expected third column shows that "none" counts as 0: the minimum is 0 and the
        ' average is (2+4+0)/3 = 2.
        AddShift(2015, 3, "9", "5", "none", "2", "11.2")
        Dim main As Form1 = StartMain()
        Assert.Equal({"Rata-rata", "Max", "Min", "Range"}, main.dgv2.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.HeaderCell.Value))
        Assert.Equal({6.0, 9, 3, 6}, Column(main.dgv2, 0))
        Assert.Equal({5.0, 5, 5, 0}, Column(main.dgv2, 1))
        Assert.Equal({2.0, 4, 0, 4}, Column(main.dgv2, 2))
        ' The average (1+2+2)/3 = 1.666… is rounded to two places, giving 1.67.
        Assert.Equal({1.67, 2, 1, 1}, Column(main.dgv2, 3))
        ' The range is rounded as the average is: 12 - 11.2 is 0.8000000000000007 as a Double.
        Assert.Equal({11.47, 12, 11.2, 0.8}, Column(main.dgv2, 4))
        Assert.Equal(25, main.Chart1.Series(0).Points.Count)
        ' Chart1 plots the average row column by column, and Chart2 plots the range row.
        Assert.Equal({6.0, 5, 2, 1.67, 11.47}, main.Chart1.Series(0).Points.Take(5).Select(Function(p) p.YValues(0)))
        Assert.Equal({6.0, 0, 4, 1, 0.8}, main.Chart2.Series(0).Points.Take(5).Select(Function(p) p.YValues(0)))
    End Sub

    <Fact>
    Public Sub EmptyMonthSummaryIsAllZero()
        ' With no shifts added, every summary cell and every range point is expected to be 0.
        Dim main As Form1 = StartMain()
        Assert.All(main.dgv2.Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell)),
                   Sub(c) Assert.Equal(0.0, c.Value))
        Assert.All(main.Chart2.Series(0).Points, Sub(p) Assert.Equal(0.0, p.YValues(0)))
    End Sub
End Class
