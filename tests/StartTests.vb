''' <summary>
''' The start: the chosen month in the grid, its headers, the trial and the day boxes' key check.
''' </summary>
Public Class StartTests
    Inherits SpcTest

    <Fact>
    Public Sub ShowsOnlyTheChosenYearAndMonthWithNoneAsZero()
        ' The stored "none" must show as "0", and the shifts of April 2015 and March 2016 must be
        ' left out.
        AddShift(2015, 3, "1.5", "none", "3")
        AddShift(2015, 4, "9")
        AddShift(2016, 3, "8")
        Dim main As Form1 = StartMain()
        Assert.Equal(1, main.dgv.Rows.Count)
        Assert.Equal("Shift 1", main.dgv.Rows(0).HeaderCell.Value)
        Assert.Equal({"1.5", "0", "3"}, {0, 1, 2}.Select(Function(j) main.dgv.Rows(0).Cells(j).Value))
        Assert.Equal("Statistical Process Control", main.Text)
    End Sub

    <Fact>
    Public Sub EnglishHeadersAreOrdinals()
        ' With 31 days the headers run up to "31st".
        setMaxDate = 31
        Dim main As Form1 = StartMain()
        Dim headers As String() = main.dgv.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText).ToArray()
        ' The indexes are zero-based. 10 and 11 check that 11 and 12 take "th", and 20 to 23 check
        ' 21st, 22nd, 23rd and 24th.
        Assert.Equal({"1st", "2nd", "3rd", "4th", "11th", "12th", "21st", "22nd", "23rd", "24th", "31st"},
                     {0, 1, 2, 3, 10, 11, 20, 21, 22, 23, 30}.Select(Function(i) headers(i)))
    End Sub

    <Fact>
    Public Sub IndonesianHeadersNameTheMonth()
        ' Set before the window starts. The SpcTest constructor and Dispose both set English, so
        ' no other test inherits this.
        Settings.cLang = "Indonesia"
        Dim main As Form1 = StartMain()
        ' Column 4 is day 5 of March, and dgv2 carries the same header as dgv.
        Assert.Equal("5 Maret", main.dgv.Columns(4).HeaderText)
        Assert.Equal("5 Maret", main.dgv2.Columns(4).HeaderText)
    End Sub

    <Fact>
    Public Sub FirstStartAddsTheTrialRowBeforeTheMainWindow()
        ' Shown without StartMain, so tblactivate starts empty and the start must add the trial
        ' row itself.
        Forms.Form1.Show()
        Dim row As DataRow = Sql(LiteDataBase, "SELECT * FROM tblactivate").Rows.Cast(Of DataRow).Single()
        Assert.Equal(Now.ToShortDateString, row("installDate"))
        Assert.Equal("notactive", row("systemcode"))
        Assert.Equal(1L, row("elpsDays"))
        Assert.Equal("Welcome trial", Forms.frmTrial.lblNum.Text)
    End Sub

    <Fact>
    Public Sub SevenDaysAfterInstallLeaves23Days()
        ' Installed seven days ago with 1 stored as elapsed days: the start stores 7 and shows 30
        ' - 7 = 23.
        Dim installed As String = Now.AddDays(-7).ToShortDateString
        Sql(LiteDataBase, "INSERT INTO tblactivate VALUES(?,'notactive',?,1)", installed, installed)
        Forms.Form1.Show()
        Assert.Equal("23 DAY", Forms.frmTrial.lblNum.Text)
        Assert.True(Forms.frmTrial.Visible)
        Assert.Equal(7L, Sql(LiteDataBase, "SELECT elpsDays FROM tblactivate").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub PastThirtyDaysNoDayIsLeft()
        ' Forty days after install the count would go below zero, yet the label reads "00 DAY",
        ' and elpsDays is still rewritten from 29 to 40.
        Dim installed As String = Now.AddDays(-40).ToShortDateString
        Sql(LiteDataBase, "INSERT INTO tblactivate VALUES(?,'notactive',?,29)", installed, installed)
        Dim trial As frmTrial = Forms.frmTrial, main As Form1 = Forms.Form1
        main.Show()
        Assert.Equal("00 DAY", trial.lblNum.Text)
        Assert.Equal(40L, Sql(LiteDataBase, "SELECT elpsDays FROM tblactivate").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub WrongCodeIsRefusedAndNothingIsStored()
        StartMain()
        Dim trial As frmTrial = Forms.frmTrial
        trial.txtCode.Text = "1111-2222-3333"
        trial.btnActivate.PerformClick()
        Assert.Equal(1, Boxes)
        Assert.True(trial.Visible)
        Assert.Equal("notactive", Sql(LiteDataBase, "SELECT systemcode FROM tblactivate").Rows(0)(0))
        Assert.DoesNotContain("Active", Forms.Form1.Text)
    End Sub

    <Fact>
    Public Sub DayBoxesTakeDigitsBackspaceAndOnePoint()
        Dim box As New TextBox
        ' Every digit, Backspace, and "." while the box holds no point must pass; False means the
        ' key is taken.
        For Each key As Char In "0123456789" & ControlChars.Back & "."
            Assert.False(ValiderTxt(box, New KeyPressEventArgs(key)), "rejected " & AscW(key))
        Next
        ' A letter, minus sign, comma or space is refused.
        For Each key As Char In "a-, e"
            Assert.True(ValiderTxt(box, New KeyPressEventArgs(key)), "took " & key)
        Next
        box.Text = "1.5"
        ' Once the box holds a point, a second one is refused while digits still pass.
        Assert.True(ValiderTxt(box, New KeyPressEventArgs("."c)))
        Assert.False(ValiderTxt(box, New KeyPressEventArgs("7"c)))
    End Sub
End Class
