''' <summary>
''' The jobs started from the main window: Add New, Save, Delete, the month and the language.
''' </summary>
Public Class MainWindowTests
    Inherits SpcTest

    <Fact>
    Public Sub AddNewStoresTheEntryAndReloads()
        ' With 28 days only boxes 1 to 28 get readings. The asserts expect shift29 to shift31
        ' stored as "none", and the year and month taken from the 2015 and 3 that SpcTest sets.
        setMaxDate = 28
        Dim main As Form1 = StartMain()
        Dim cleared As Boolean
        ' Once frmAE is open, each box gets n & ".5" (1.5 up to 28.5) and the form's own Add New
        ' is pressed. cleared records whether every text box of the form is empty right after that
        ' click.
        WhileOpen(Of frmAE)(main.btnAdd, Sub(entry)
                                             For n As Integer = 1 To 28
                                                 entry.Controls("txt" & n).Text = n & ".5"
                                             Next
                                             entry.butNew.PerformClick()
                                             cleared = entry.Controls.OfType(Of TextBox)().All(Function(t) t.Text = "")
                                         End Sub)
        Dim row As DataRow = Sql(SystemDataBase, "SELECT * FROM tblShift").Rows.Cast(Of DataRow).Single()
        Assert.Equal("1.5", row("shift1"))
        Assert.Equal("28.5", row("shift28"))
        Assert.Equal({"none", "none", "none"}, {row("shift29"), row("shift30"), row("shift31")})
        Assert.Equal({"2015", "3"}, {row("nyear"), row("nmonth")})
        ' Exactly one message box is expected for the whole add.
        Assert.Equal(1, Boxes)
        ' Cell 27 is day 28, and the test never reloads the main window itself, so the new row
        ' must already be in dgv when the dialog closes.
        Assert.Equal("28.5", main.dgv.Rows(0).Cells(27).Value)
        Assert.True(cleared)
    End Sub

    <Fact>
    Public Sub SaveStoresEditedCellsAndNonePastTheGrid()
        ' Two shifts with readings for days 1 and 2 only; the other days start empty in the file.
        AddShift(2015, 3, "1", "2")
        AddShift(2015, 3, "3", "4")
        Dim main As Form1 = StartMain()
        ' Row 1 is the second stored shift, and only its second day is edited before Save.
        main.dgv.Rows(1).Cells(1).Value = "7.5"
        main.btnSave.PerformClick()
        Dim rows As DataRowCollection = Sql(SystemDataBase, "SELECT * FROM tblShift ORDER BY id").Rows
        Assert.Equal({"1", "2", "3", "7.5"}, {rows(0)("shift1"), rows(0)("shift2"), rows(1)("shift1"), rows(1)("shift2")})
        ' Empty cells inside the grid's 25 days are saved as "", while days past the grid are
        ' saved as "none".
        Assert.Equal("", rows(0)("shift25"))
        Assert.Equal("none", rows(0)("shift26"))
        Assert.Equal("none", rows(1)("shift31"))
        Assert.Equal(1, Boxes)
        Assert.Equal("7.5", main.dgv.Rows(1).Cells(1).Value)
    End Sub

    <Fact>
    Public Sub DeleteAsksAndRemovesOnlyTheCurrentRecord()
        Dim main As Form1 = StartMain()
        ' No shift is stored yet, so there is no current row and Delete returns before asking
        ' anything.
        main.btnDelete.PerformClick()
        Assert.Equal(0, Boxes)
        AddShift(2015, 3, "1")
        AddShift(2015, 3, "2")
        main.reloadall()
        main.dgv.CurrentCell = main.dgv.Rows(1).Cells(0)
        ' The SpcTest timer answers the confirmation with No, so both records must stay.
        Answer = DialogResult.No
        main.btnDelete.PerformClick()
        Assert.Equal(2, Sql(SystemDataBase, "SELECT * FROM tblShift").Rows.Count)
        main.dgv.CurrentCell = main.dgv.Rows(1).Cells(0)
        Answer = DialogResult.Yes
        ' This time the timer answers Yes, so the second shift ("2") goes and the first ("1")
        ' stays.
        main.btnDelete.PerformClick()
        Assert.Equal("1", Sql(SystemDataBase, "SELECT shift1 FROM tblShift").Rows.Cast(Of DataRow).Single()(0))
        Assert.Equal(1, main.dgv.Rows.Count)
        ' Three boxes are expected in all, counting both confirmations.
        Assert.Equal(3, Boxes)
    End Sub

    <Fact>
    Public Sub ChoosingYearMonthAndDaysReloads()
        AddShift(2015, 3, "1")
        AddShift(2015, 4, "2")
        AddShift(2015, 4, "3")
        Dim main As Form1 = StartMain()
        ' Index 3 is April, so the handler sets setMonth to 4, reloads, and only the two April
        ' shifts remain.
        main.cboMonth.SelectedIndex = 3
        Assert.Equal({"2", "3"}, main.dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value))
        ' No shift is stored for 2016, so the grid is left with no rows.
        main.numYear.Value = 2016
        Assert.Equal(0, main.dgv.Rows.Count)
        ' Both grids take their column count from setMaxDate.
        main.numDays.Value = 28
        Assert.Equal({28, 28}, {main.dgv.Columns.Count, main.dgv2.Columns.Count})
        Assert.Equal({2016, 4, 28}, {setYear, setMonth, setMaxDate})
    End Sub

    <Fact>
    Public Sub LanguageChoiceIsAppliedAndKept()
        Dim main As Form1 = StartMain()
        Try
            ' Setting SelectedItem fires the handler, which saves cLang. Settings.Reload then
            ' reads the stored value back, so the assert checks what was saved, not only the copy
            ' in memory.
            main.cboLang.SelectedItem = "Indonesia"
            Settings.Reload()
            Assert.Equal("Indonesia", Settings.cLang)
            Assert.Equal({"Simpan", "Hapus", "Tahun"}, {main.btnSave.Text, main.btnDelete.Text, main.lblYear.Text})
            Assert.Equal("1 Maret", main.dgv.Columns(0).HeaderText)
            Dim captions As String() = Nothing
            ' lbl21 checks DayCaption for 21, with the " :" that SetLang adds: "Tgl 21 :" here and
            ' "21st :" in English.
            WhileOpen(Of frmAE)(main.btnAdd, Sub(entry) captions = {entry.Text, entry.btnCancel.Text, entry.lbl21.Text})
            Assert.Equal({"Tambah Baru", "Batal", "Tgl 21 :"}, captions)
            main.cboLang.SelectedItem = "English"
            Assert.Equal({"Save", "1st"}, {main.btnSave.Text, main.dgv.Columns(0).HeaderText})
            WhileOpen(Of frmAE)(main.btnAdd, Sub(entry) captions = {entry.Text, entry.btnCancel.Text, entry.lbl21.Text})
            Assert.Equal({"Add New", "Cancel", "21st :"}, captions)
        Finally
            ' Stores English again, so no later test or start inherits Indonesian from the saved
            ' settings.
            Settings.cLang = "English"
            Settings.Save()
        End Try
    End Sub
End Class
