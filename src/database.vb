' Keeps a monthly shift table in an Access file and a trial/activation record in a SQLite file,
' and fills, saves, adds and deletes shift rows through shared module-level connections. Each data
' routine opens its connection with loadDatabase or loadLiteDatabase, runs its commands, then
' calls the matching close routine, which disposes the connection, so these calls must stay
' paired. setYear, setMonth and setMaxDate are shared state: they choose which month's rows are
' read and written and how many day columns the grids get. CodeCheck and MakeTrial work on the
' tblactivate row. CodeCheck stores an accepted code, and MakeTrial either marks the main form
' active or updates and shows the elapsed trial days.
Imports System.Data.OleDb
Imports System.Data.SQLite
Module database
    ''' <summary>
    ''' CN is reassigned by each loadDatabase call and disposed by closeDatabase, so commands must
    ''' be built and run between those two calls.
    ''' </summary>
    Public CN As New OleDbConnection
    Public SystemDataBase As String = "data.mdb"
    Public CNLite As New SQLiteConnection
    Public LiteDataBase As String = "activate.db"
    ''' <summary>
    ''' Year and month are written into nyear/nmonth and filter tblShift; setMaxDate is the number
    ''' of day columns shown, out of the 31 shift fields.
    ''' </summary>
    Public setYear As Int32 = 2015
    Public setMonth As Int32 = 3
    Public setMaxDate As Int32 = 25
    ''' <summary>
    ''' Accepted codes; CodeCheck and MakeTrial both compare against this list with plain string
    ''' equality.
    ''' </summary>
    Dim arr As String() = {"1241-5654-8792", "1452-5254-8521", "6523-3240-6524", _
                            "7845-6524-5921", "0312-8220-8524", "6501-8510-7710", _
                            "8441-8287-5220"}
    ''' <summary>
    ''' Returns True only when ncode equals an entry of arr. On a match it writes the code into
    ''' systemcode of every tblactivate row; on no match the SQLite file is not opened.
    ''' </summary>
    Public Function CodeCheck(ByVal ncode As String) As Boolean
        Dim tc As Integer = 0
        For i As Integer = 0 To UBound(arr)
            If ncode = arr(i) Then
                tc = tc + 1
            End If
        Next
        If tc > 0 Then
            loadLiteDatabase()
            Dim CM As New SQLiteCommand("UPDATE tblactivate SET systemcode=@code;", CNLite)
            CM.Parameters.AddWithValue("@code", ncode)
            CM.ExecuteNonQuery()
            CM.Dispose()
            closeLiteDatabase()
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Reads the tblactivate row. An accepted stored code marks Form1 as active; otherwise elpsDays
    ''' is advanced at most once per calendar day and the trial form shows 30 minus elpsDays. An
    ''' empty table gets its first row with elpsDays 1.
    ''' </summary>
    Public Sub MakeTrial()
        Dim MaxDate As Date = Now.AddMonths(-1).ToShortDateString
        Dim LastDate As Date
        Dim nCode As String = "noactive"
        Dim dt As DataSet, da As SQLiteDataAdapter
        LastDate = Now.ToShortDateString
        Dim elpsdays As Integer = 30
        loadLiteDatabase()
        Dim sq As New SQLiteCommand("SELECT * FROM [tblactivate];", CNLite)
        da = New SQLiteDataAdapter(sq)
        dt = New DataSet
        dt.Clear()
        da.Fill(dt)
        If dt.Tables(0).Rows.Count > 0 Then
            Dim tp As Integer = 0
            For i As Integer = 0 To UBound(arr)
                ' Only row 0 is consulted; any further rows are ignored.
                If dt.Tables(0).Rows(0).Item("systemcode") = arr(i) Then
                    tp = tp + 1
                End If
            Next
            If tp > 0 Then
                Form1.Text = Form1.Text & " - Active"
            Else
                MaxDate = FormatDateTime(dt.Tables(0).Rows(0).Item("installDate").ToString, DateFormat.ShortDate)
                nCode = dt.Tables(0).Rows(0).Item("systemcode").ToString
                LastDate = FormatDateTime(dt.Tables(0).Rows(0).Item("lastDate").ToString, DateFormat.ShortDate)
                elpsdays = dt.Tables(0).Rows(0).Item("elpsDays")
                ' The day count is recalculated only when the stored lastDate is not today's date,
                ' so repeated launches on one day leave elpsDays unchanged.
                If LastDate.ToShortDateString <> Now.ToShortDateString Then
                    Dim D0 As DateTime = MaxDate
                    Dim D1 As DateTime = DateAndTime.Now.ToShortDateString
                    Dim ts As TimeSpan = D1.Subtract(D0)
                    ' Math.Abs makes a clock set before the install date count as elapsed days
                    ' too; e.g., three days before install gives diffnow 3.
                    Dim diffnow As Integer = Math.Abs(ts.TotalDays)
                    If Now.ToShortDateString = MaxDate.ToShortDateString Then
                        If Now.ToShortDateString = LastDate Then

                            Dim cm As New SQLiteCommand("UPDATE tblactivate SET lastDate='" & Now.ToShortDateString & "';", CNLite)
                            cm.ExecuteNonQuery()
                            cm.Dispose()
                        Else

                            Dim cm As New SQLiteCommand("UPDATE tblactivate SET lastDate='" & Now.ToShortDateString & "',elpsDays='" & elpsdays + 1 & "';", CNLite)
                            cm.ExecuteNonQuery()
                            cm.Dispose()
                        End If
                    Else
                        If diffnow > 0 Then
                            ' diffnow below the stored count means the clock shows fewer days
                            ' since install than already counted. For example, elpsDays 10 with
                            ' diffnow 3 stores 11 and sets lastDate to install plus 11 days, so
                            ' the count still grows. Otherwise the real difference is stored:
                            ' install 12 days ago with elpsDays 5 gives 12.
                            If diffnow < elpsdays Then
                                Dim cm As New SQLiteCommand("UPDATE tblactivate SET lastDate='" & D0.AddDays(elpsdays + 1) & "',elpsDays='" & elpsdays + 1 & "';", CNLite)
                                cm.ExecuteNonQuery()
                                cm.Dispose()
                            Else
                                Dim cm As New SQLiteCommand("UPDATE tblactivate SET lastDate='" & Now.ToShortDateString & "',elpsDays='" & diffnow & "';", CNLite)
                                cm.ExecuteNonQuery()
                                cm.Dispose()
                            End If
                        End If
                    End If
                End If
                ' Re-reads the row so the display uses the value just written, not the one read
                ' before the update.
                Dim iq As New SQLiteCommand("SELECT * FROM [tblactivate];", CNLite)
                Dim da1 As New SQLiteDataAdapter(iq)
                Dim dt1 As New DataSet
                dt1.Clear()
                da1.Fill(dt1)
                If dt1.Tables(0).Rows.Count > 0 Then
                    elpsdays = dt1.Tables(0).Rows(0).Item("elpsDays")
                    ' Above 30 the trial form shows zero days and the message loop of the calling
                    ' thread is ended.
                    If elpsdays > 30 Then
                        frmTrial.Show()
                        frmTrial.lblNum.Text = "00 DAY"
                        Application.ExitThread()
                    Else
                        frmTrial.Show()
                        ' ToString("D2") only pads with zeros, so CDbl returns the same number;
                        ' elpsDays 12 shows "18 DAY".
                        frmTrial.lblNum.Text = CDbl(30 - CDbl(elpsdays.ToString("D2"))) & " DAY"
                    End If
                End If
            End If
        Else
            ' Dates are stored as short-date text of the current culture and elpsDays starts at 1.
            ' The form is shown modally, so MakeTrial waits until it closes before disposing.
            Dim cm As New SQLiteCommand("INSERT INTO tblactivate(installDate,systemcode,lastDate,elpsDays) VALUES('" & Now.ToShortDateString & "','notactive','" & Now.ToShortDateString & "','1')", CNLite)
            cm.ExecuteNonQuery()
            cm.Dispose()
            frmTrial.lblNum.Text = "Welcome trial"
            frmTrial.ShowDialog()
        End If

        sq.Dispose()
        da.Dispose()
        dt.Dispose()
        closeLiteDatabase()
    End Sub
    Public Sub loadDatabase()
        ' The Jet 4.0 provider opens SystemDataBase as a path relative to the process working
        ' directory.
        Dim conStr As String = String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0};", SystemDataBase)
        CN = New OleDbConnection(conStr)
        If CN.State = ConnectionState.Closed Then
            CN.Open()
        End If
    End Sub
    Public Sub closeDatabase()
        If CN.State = ConnectionState.Open Then
            CN.Close()
        End If
        CN.Dispose()
    End Sub
    ''' <summary>
    ''' Each call replaces CNLite with a new connection to the trial database, so every
    ''' loadLiteDatabase needs its own closeLiteDatabase.
    ''' </summary>
    Public Sub loadLiteDatabase()
        Dim conStr As String = String.Format("Data Source={0};Version=3;", LiteDataBase)
        CNLite = New SQLiteConnection(conStr)
        If CNLite.State = ConnectionState.Closed Then
            CNLite.Open()
        End If
    End Sub
    ''' <summary>
    ''' Disposes CNLite; loadLiteDatabase must run again before the next query.
    ''' </summary>
    Public Sub closeLiteDatabase()
        If CNLite.State = ConnectionState.Open Then
            CNLite.Close()
        End If
        CNLite.Dispose()
    End Sub
    Public Sub deleterow(ByVal tagid As Integer)
        Dim msg1 As String = "Do you want to delete selected data?"
        Dim msg2 As String = "Delete Complete!"
        ' Any cLang other than "English" switches the messages to Indonesian; SaveData and
        ' addnewData follow the same pattern.
        If My.Settings.cLang = "English" Then
        Else
            msg1 = "Apakah Anda ingin menghapus data yang dipilih?"
            msg2 = "Hapus berhasil!"
        End If
        Dim content As MsgBoxResult = MsgBox(msg1, MsgBoxStyle.YesNo, Nothing)
        If content = MsgBoxResult.No Then

        Else
            loadDatabase()
            ' tagid is the row id from a grid row Tag set by ReadData; the success message appears
            ' only when a row was actually removed.
            Dim CM As New OleDbCommand("DELETE FROM tblShift WHERE id=" & tagid & ";", CN)
            Dim res As Integer = CM.ExecuteNonQuery()
            CM.Dispose()
            If res > 0 Then
                MsgBox(msg2)
            End If
            closeDatabase()
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds both grids from scratch. dv gets one row per tblShift record of setYear/setMonth,
    ''' and dv2 gets the same day columns plus four summary rows whose cells are left empty here.
    ''' </summary>
    Public Sub ReadData(ByVal dv As DataGridView, ByVal dv2 As DataGridView)
        With dv
            .Columns.Clear()
            .Rows.Clear()
            dv2.Columns.Clear()
            dv2.Rows.Clear()
            loadDatabase()
            Dim CM As New OleDbCommand("SELECT * FROM tblShift WHERE nyear='" & setYear & "' AND nmonth='" & setMonth & "' ORDER BY id;", CN)
            Dim DA As New OleDbDataAdapter(CM)
            Dim DS As New DataSet
            DS.Clear()
            DA.Fill(DS)
            Dim th As String = "th"
            Dim setday As Int32 = setMaxDate - 1
            For i As Int32 = 0 To setday
                ' th is only reassigned at certain indexes and otherwise carries over from the
                ' previous day. For example, i=3 to 19 keep "th", i=20 gives "21st", i=21 gives
                ' "22nd" and i=30 gives "31st".
                If My.Settings.cLang = "English" Then
                    If i = 0 Then
                        th = "st"
                    End If
                    If i = 1 Then
                        th = "nd"
                    End If
                    If i = 2 Then
                        th = "rd"
                    End If
                    If i = 3 Then
                        th = "th"
                    End If
                    If i = 20 Then
                        th = "st"
                    End If
                    If i = 21 Then
                        th = "nd"
                    End If
                    If i = 22 Then
                        th = "rd"
                    End If
                    If i = 23 Then
                        th = "th"
                    End If
                    If i = 30 Then
                        th = "st"
                    End If
                Else
                    ' MonthName follows the current culture, so a name that matches no Case leaves
                    ' th at its previous value.
                    Select Case DateAndTime.MonthName(setMonth).ToLower
                        Case "january"
                            th = " Januari"
                        Case "february"
                            th = " Pebruari"
                        Case "march"
                            th = " Maret"
                        Case "april"
                            th = " April"
                        Case "may"
                            th = " Mei"
                        Case "june"
                            th = " Juni"
                        Case "july"
                            th = " Juli"
                        Case "august"
                            th = " Agustus"
                        Case "september"
                            th = " September"
                        Case "october"
                            th = " Oktober"
                        Case "november"
                            th = " November"
                        Case "december"
                            th = " Desember"
                    End Select
                End If
                .Columns.Add("col" & i, i + 1 & th)
                dv2.Columns.Add("col" & i, i + 1 & th)
            Next

            dv2.Rows.Add(4)
            dv2.Rows(0).HeaderCell.Value = "Rata-rata"
            dv2.Rows(1).HeaderCell.Value = "Max"
            dv2.Rows(2).HeaderCell.Value = "Min"
            dv2.Rows(3).HeaderCell.Value = "Range"
            If DS.Tables(0).Rows.Count > 0 Then
                For i As Int32 = 0 To DS.Tables(0).Rows.Count - 1
                    Dim rowValues(setday) As Object
                    For j As Int32 = 0 To setday
                        ' Day j reads field shift(j+1); a stored "none" is shown as 0.
                        Dim ns As String = DS.Tables(0).Rows(i).Item("shift" & j + 1).ToString
                        If ns = "none" Then
                            ns = "0"
                        End If
                        rowValues(j) = ns
                    Next
                    .Rows.Add(rowValues)
                    .Rows(i).HeaderCell.Value = "Shift " & i + 1
                    ' The id kept in Tag is what SaveData and deleterow use in their WHERE
                    ' clauses.
                    .Rows(i).Tag = DS.Tables(0).Rows(i).Item("id").ToString
                Next
            End If
            CM.Dispose()
            DA.Dispose()
            DS.Dispose()
            closeDatabase()
        End With
    End Sub
    Public Sub SaveData(ByVal dv As DataGridView)
        With dv
            loadDatabase()
            Dim msg1 As String = "Save Error!"
            Dim msg2 As String = "Save Complete!"
            If My.Settings.cLang = "English" Then
            Else
                msg1 = "Save Error!"
                msg2 = "Simpan berhasil"
            End If
            ' Each grid row becomes one UPDATE of all 31 shift fields plus nyear and nmonth.
            For i As Int32 = 0 To .Rows.Count - 1
                Dim sql As String = "UPDATE tblShift SET "
                Dim vals As New List(Of String)
                For j As Int32 = 0 To 30
                    ' Days beyond the grid's columns are written as "none"; e.g., with 28 columns,
                    ' shift1 to shift28 get parameters and shift29 to shift31 get "none".
                    If j > .Columns.Count - 1 Then
                        sql = sql & ",shift" & j + 1 & " ='" & "none" & "'"
                    Else
                        ' The first placeholder has no leading comma so the SET list starts
                        ' correctly.
                        If j = 0 Then
                            sql = sql & "shift" & j + 1 & " =?"
                        Else
                            sql = sql & ",shift" & j + 1 & " =?"
                        End If
                        ' Concatenating with "" turns an empty cell (Nothing) into an empty
                        ' string.
                        vals.Add("" & dv.Rows(i).Cells(j).Value)
                    End If
                Next
                sql = sql & ",nyear='" & setYear & "',nmonth='" & setMonth & "'" & "  WHERE id=" & dv.Rows(i).Tag & ";"
                Dim CM As New OleDbCommand(sql, CN)
                ' OleDb binds ? placeholders by position, so parameters must be added in the same
                ' order as vals was filled.
                For Each v As String In vals
                    CM.Parameters.AddWithValue("?", v)
                Next
                Dim res As Integer = CM.ExecuteNonQuery()
                CM.Dispose()
                ' A row that matches no id shows the error, but the loop goes on and the
                ' completion message at the end appears regardless.
                If res = 0 Then
                    MsgBox(msg1)
                Else

                End If
            Next

            MsgBox(msg2)
            closeDatabase()
        End With
    End Sub
    Public Sub addnewData(ByVal frm As frmAE)
        loadDatabase()
        With frm
            Dim msg1 As String = "Add Error!"
            Dim msg2 As String = "Add Complete!"
            If My.Settings.cLang = "English" Then
            Else
                msg1 = "Add Error!"
                msg2 = "Tambah berhasil"
            End If
            ' The 31 ? placeholders are bound by position to txt1 through txt31 in order; nyear
            ' and nmonth come from setYear and setMonth.
            Dim CM As New OleDbCommand("INSERT INTO tblShift(shift1,shift2,shift3,shift4,shift5,shift6,shift7,shift8,shift9,shift10,shift11,shift12,shift13,shift14,shift15,shift16,shift17,shift18,shift19,shift20,shift21,shift22,shift23,shift24,shift25,shift26,shift27,shift28,shift29,shift30,shift31,nyear,nmonth)" & _
                                       " VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,'" & setYear & "','" & setMonth & "')", CN)
            Dim vals() As String = {.txt1.Text, .txt2.Text, .txt3.Text, .txt4.Text, .txt5.Text, .txt6.Text, .txt7.Text, .txt8.Text, .txt9.Text, _
                                    .txt10.Text, .txt11.Text, .txt12.Text, .txt13.Text, .txt14.Text, .txt15.Text, .txt16.Text, .txt17.Text, .txt18.Text, _
                                    .txt19.Text, .txt20.Text, .txt21.Text, .txt22.Text, .txt23.Text, .txt24.Text, .txt25.Text, .txt26.Text, .txt27.Text, _
                                    .txt28.Text, .txt29.Text, .txt30.Text, .txt31.Text}
            For Each v As String In vals
                CM.Parameters.AddWithValue("?", v)
            Next
            Dim res As Integer = CM.ExecuteNonQuery()
            CM.Dispose()
            If res = 0 Then
                MsgBox(msg1)
            Else
                MsgBox(msg2)
            End If
        End With
        closeDatabase()
    End Sub
End Module
