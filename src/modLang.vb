''' <summary>
''' The visible captions of each form in English or Indonesian, and the key check of the day boxes.
''' </summary>
Module modLang
    ''' <summary>
    ''' Sets the captions of the form named by formKey ("AE", "Main" or "Trial"), in English, or in
    ''' Indonesian when lang is not "English".
    ''' </summary>
    Public Sub SetLang(ByVal lang As String, ByVal formKey As String)
        Dim en As Boolean = (lang = "English")
        Select Case formKey
            Case "AE"
                frmAE.Text = If(en, "Add New", "Tambah Baru")
                frmAE.butNew.Text = If(en, "Add New", "Tambah Baru")
                frmAE.btnCancel.Text = If(en, "Cancel", "Batal")
                For n As Integer = 1 To 31
                    frmAE.Controls("lbl" & n).Text = DayCaption(n, en) & " :"
                Next
            Case "Main"
                Form1.lblYear.Text = If(en, "Year", "Tahun")
                Form1.lblMonth.Text = If(en, "Month", "Bulan")
                Form1.lblDays.Text = If(en, "Days", "Jumlah Hari")
                Form1.lblLang.Text = If(en, "Language", "Bahasa")
                Form1.btnAdd.Text = If(en, "Add New", "Tambah Baru")
                Form1.btnSave.Text = If(en, "Save", "Simpan")
                Form1.btnDelete.Text = If(en, "Delete", "Hapus")
                Form1.btnPrint.Text = If(en, "Print", "Cetak")
            Case "Trial"
                frmTrial.Text = If(en, "Trial", "Masa Percobaan")
                frmTrial.lblLeft.Text = If(en, "Days left:", "Sisa hari:")
                frmTrial.lblCode.Text = If(en, "Activation code:", "Kode aktivasi:")
                frmTrial.btnActivate.Text = If(en, "Activate", "Aktifkan")
        End Select
    End Sub

    ''' <summary>
    ''' "1st", "2nd", "3rd", "4th" ... "31st" in English, "Tgl 1" ... in Indonesian.
    ''' </summary>
    Private Function DayCaption(ByVal n As Integer, ByVal en As Boolean) As String
        If Not en Then Return "Tgl " & n
        Select Case n
            Case 1, 21, 31
                Return n & "st"
            Case 2, 22
                Return n & "nd"
            Case 3, 23
                Return n & "rd"
            Case Else
                Return n & "th"
        End Select
    End Function

    ''' <summary>
    ''' Returns True to reject the key: digits, Backspace and one decimal point "." (where the box
    ''' holds none yet) pass, everything else is rejected.
    ''' </summary>
    Public Function ValiderTxt(ByVal box As TextBox, ByVal e As KeyPressEventArgs) As Boolean
        If (e.KeyChar >= "0"c AndAlso e.KeyChar <= "9"c) OrElse e.KeyChar = ControlChars.Back Then Return False
        If e.KeyChar = "."c AndAlso Not box.Text.Contains(".") Then Return False
        Return True
    End Function
End Module
