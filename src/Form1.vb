''' <summary>
''' The main window: the shifts of the chosen month (dgv), their summary rows (dgv2) and the X-bar
''' and R charts, with the controls that start each job.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' The trial check comes before any data is read. The choice controls are wired only after they
    ''' show the current month and language, so setting them here reloads nothing.
    ''' </summary>
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        SetLang(My.Settings.cLang, "Main")
        numYear.Value = setYear
        cboMonth.SelectedIndex = setMonth - 1
        numDays.Value = setMaxDate
        cboLang.SelectedItem = If(My.Settings.cLang = "English", "English", "Indonesia")
        AddHandler numYear.ValueChanged, AddressOf numYear_ValueChanged
        AddHandler cboMonth.SelectedIndexChanged, AddressOf cboMonth_SelectedIndexChanged
        AddHandler numDays.ValueChanged, AddressOf numDays_ValueChanged
        AddHandler cboLang.SelectedIndexChanged, AddressOf cboLang_SelectedIndexChanged
        MakeTrial()
        reloadall()
    End Sub

    ''' <summary>
    ''' Reads the chosen month, then fills the four summary rows and the two charts for each day.
    ''' </summary>
    Public Sub reloadall()
        ReadData(dgv, dgv2)
        ' Under Mono a column takes no font or colour from its grid, and PrintDGV prints the headers
        ' with the column's own.
        For Each col As DataGridViewColumn In dgv.Columns
            col.DefaultCellStyle = dgv.DefaultCellStyle
        Next
        Chart1.Series(0).Points.Clear()
        Chart2.Series(0).Points.Clear()
        For j As Int32 = 0 To dgv2.Columns.Count - 1
            Dim vals As New List(Of Double)
            For Each r As DataGridViewRow In dgv.Rows
                vals.Add(Val("" & r.Cells(j).Value))
            Next
            Dim avg As Double = 0, max As Double = 0, min As Double = 0
            If vals.Count > 0 Then
                avg = Math.Round(vals.Average(), 2)
                max = vals.Max()
                min = vals.Min()
            End If
            dgv2.Rows(0).Cells(j).Value = avg
            dgv2.Rows(1).Cells(j).Value = max
            dgv2.Rows(2).Cells(j).Value = min
            Dim range As Double = Math.Round(max - min, 2)
            dgv2.Rows(3).Cells(j).Value = range
            Chart1.Series(0).Points.AddXY(j + 1, avg)
            Chart2.Series(0).Points.AddXY(j + 1, range)
        Next
        Chart1.Invalidate()
        Chart2.Invalidate()
    End Sub

    Private Sub numYear_ValueChanged(sender As System.Object, e As System.EventArgs)
        setYear = numYear.Value
        reloadall()
    End Sub

    Private Sub cboMonth_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        setMonth = cboMonth.SelectedIndex + 1
        reloadall()
    End Sub

    Private Sub numDays_ValueChanged(sender As System.Object, e As System.EventArgs)
        setMaxDate = numDays.Value
        reloadall()
    End Sub

    ''' <summary>
    ''' frmAE stores each entry and reloads this window itself. It is disposed on closing, so the
    ''' next Add New loads it again for the current setMaxDate and language.
    ''' </summary>
    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        frmAE.ShowDialog()
        frmAE.Dispose()
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        SaveData(dgv)
        reloadall()
    End Sub

    ''' <summary>
    ''' ReadData keeps each row's record id in its Tag.
    ''' </summary>
    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        If dgv.CurrentRow Is Nothing Then Return
        deleterow(dgv.CurrentRow.Tag)
        reloadall()
    End Sub

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        PrintDGV.Print_DataGridView(dgv, dgv2, Chart1, Chart2)
    End Sub

    ''' <summary>
    ''' The choice is saved at once, so it holds at the next start.
    ''' </summary>
    Private Sub cboLang_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        My.Settings.cLang = cboLang.Text
        My.Settings.Save()
        SetLang(My.Settings.cLang, "Main")
        reloadall()
    End Sub
End Class
