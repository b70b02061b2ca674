' Stand-in for Jet / Access behind System.Data.OleDb, which Mono does not implement. It holds only
' the members that database.vb calls and hands the work on to System.Data.SQLite: the file named by
' "Data Source" is opened as an SQLite database, the positional "?" parameters are bound in the
' order they were added, and the SQL runs unchanged.
Imports System.Data.Common
Imports System.Data.SQLite

Namespace Global.System.Data.OleDb
    Public Class OleDbConnection
        Friend Inner As SQLiteConnection

        Public Sub New()
            Inner = New SQLiteConnection
        End Sub

        Public Sub New(ByVal connectionString As String)
            Dim builder As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Inner = New SQLiteConnection(String.Format("Data Source={0};Version=3;", builder("Data Source")))
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose()
            Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly Target As SQLiteParameterCollection

        Friend Sub New(ByVal target As SQLiteParameterCollection)
            Me.Target = target
        End Sub

        ''' <summary>
        ''' The name is dropped: SQLite binds "?" only to unnamed parameters, by position.
        ''' </summary>
        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SQLiteParameter
            Dim p As New SQLiteParameter With {.Value = value}
            Target.Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbCommand
        Friend Inner As SQLiteCommand
        Public ReadOnly Parameters As OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Inner = New SQLiteCommand(cmdText, connection.Inner)
            Parameters = New OleDbParameterCollection(Inner.Parameters)
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function

        Public Sub Dispose()
            Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly Inner As SQLiteDataAdapter

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Inner = New SQLiteDataAdapter(selectCommand.Inner)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return Inner.Fill(dataSet)
        End Function

        Public Sub Dispose()
            Inner.Dispose()
        End Sub
    End Class
End Namespace
