Imports System.Data.SQLite
Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs on fresh copies of the data files, in English, on March 2015 with 25 days. A
''' timer answers every message box with Answer and counts them in Boxes, and closes a modal trial
''' window.
''' </summary>
Public MustInherit Class SpcTest
    Implements IDisposable

    Protected Answer As DialogResult = DialogResult.OK
    Protected Boxes As Integer
    Private ReadOnly Clicker As New Timer With {.Interval = 50}

    Protected Sub New()
        SystemDataBase = Fresh("data.mdb")
        LiteDataBase = Fresh("activate.db")
        Settings.cLang = "English"
        setYear = 2015 : setMonth = 3 : setMaxDate = 25
        AddHandler Clicker.Tick, AddressOf AnswerBoxes
        Clicker.Start()
    End Sub

    Friend ReadOnly Property Settings As Global.SPC.My.MySettings = Global.SPC.My.MySettings.Default
    Friend ReadOnly Property Forms As Global.SPC.My.MyProject.MyForms = Global.SPC.My.MyProject.Forms

    Private Shared Function Fresh(ByVal name As String) As String
        Dim copy As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & "_" & name)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name), copy)
        Return copy
    End Function

    Private Sub AnswerBoxes(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Boxes += 1
                f.DialogResult = Answer
            ElseIf TypeOf f Is frmTrial AndAlso f.Modal Then
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs SQL on a data file; "?" takes the values in order.
    ''' </summary>
    Protected Shared Function Sql(ByVal file As String, ByVal text As String, ParamArray values() As Object) As DataTable
        Using cn As New SQLiteConnection("Data Source=" & file), cm As New SQLiteCommand(text, cn)
            cn.Open()
            For Each v As Object In values
                cm.Parameters.Add(New SQLiteParameter With {.Value = v})
            Next
            Dim table As New DataTable
            table.Load(cm.ExecuteReader())
            Return table
        End Using
    End Function

    ''' <summary>
    ''' Stores one shift of readings for a year and month; days not given stay empty.
    ''' </summary>
    Protected Shared Sub AddShift(ByVal year As Integer, ByVal month As Integer, ParamArray readings() As String)
        Dim cols As String = String.Join(",", readings.Select(Function(r, i) "shift" & i + 1))
        Sql(SystemDataBase, "INSERT INTO tblShift(" & cols & ",nyear,nmonth) VALUES(" & String.Join(",", readings.Select(Function(r) "?")) & ",?,?)",
            readings.Cast(Of Object).Concat({CObj(year.ToString()), month.ToString()}).ToArray())
    End Sub

    ''' <summary>
    ''' Shows the main window as the program starts it, behind a trial installed today.
    ''' </summary>
    Friend Function StartMain() As Form1
        Sql(LiteDataBase, "INSERT INTO tblactivate VALUES(?,?,?,1)", Now.ToShortDateString, "notactive", Now.ToShortDateString)
        Forms.Form1.Show()
        Return Forms.Form1
    End Function

    ''' <summary>
    ''' Clicks a button that opens a dialog of type T, runs the job while it is open, then closes it.
    ''' </summary>
    Protected Sub WhileOpen(Of T As Form)(ByVal button As Button, ByVal job As Action(Of T))
        Dim watcher As New Timer With {.Interval = 100}
        AddHandler watcher.Tick, Sub()
                                     Dim dialog As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                     If dialog Is Nothing Then Return
                                     watcher.Dispose()
                                     Try
                                         job(dialog)
                                     Finally
                                         dialog.Close()
                                     End Try
                                 End Sub
        watcher.Start()
        button.PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Clicker.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Settings.cLang = "English"
    End Sub
End Class
