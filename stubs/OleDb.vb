' Stand-in for System.Data.OleDb with the Jet OLE DB provider, which Mono does not implement.
' Compiled into the program only off Windows. It declares just the members that Form1, quoter
' and the table adapter call, and hands their SQL as written on to SQLite: account.mdb is a
' SQLite file here, made from account.sql (beside the program) when it does not exist yet.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Inner As New SqliteConnection()
        ' As with OleDb, closing the connection closes the readers left open on it.
        Friend ReadOnly OpenReaders As New List(Of SqliteDataReader)

        Public Property ConnectionString As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ' Data Source holds the code's folder\account.mdb; SQLite wants the platform's separator.
        Public Sub Open()
            Dim builder As New Common.DbConnectionStringBuilder()
            builder.ConnectionString = ConnectionString
            Dim dataSource As String = CStr(builder("Data Source")).Replace("\"c, Path.DirectorySeparatorChar)
            Dim isNew As Boolean = Not File.Exists(dataSource)
            Inner.ConnectionString = "Data Source=" & dataSource
            Inner.Open()
            If isNew Then
                Using create As SqliteCommand = Inner.CreateCommand()
                    create.CommandText = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "account.sql"))
                    create.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            For Each reader As SqliteDataReader In OpenReaders
                reader.Close()
            Next
            OpenReaders.Clear()
            Inner.Close()
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand(Inner.CreateCommand(), Me)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
            Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Private ReadOnly Inner As SqliteCommand
        Private ReadOnly Connection As OleDbConnection

        Public Sub New()
            Me.New(New SqliteCommand(), Nothing)
        End Sub

        Friend Sub New(ByVal inner As SqliteCommand, ByVal connection As OleDbConnection)
            Me.Inner = inner
            Me.Connection = connection
            Parameters = New OleDbParameterCollection(inner.Parameters)
        End Sub

        Public Property CommandText As String
            Get
                Return Inner.CommandText
            End Get
            Set(ByVal value As String)
                Inner.CommandText = value
            End Set
        End Property

        Public ReadOnly Property Parameters As OleDbParameterCollection

        Public Function ExecuteReader() As OleDbDataReader
            Dim reader As SqliteDataReader = Inner.ExecuteReader()
            Connection.OpenReaders.Add(reader)
            Return New OleDbDataReader(reader)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    ' OleDb binds its ? markers by position, so the names are not handed on.
    Public Class OleDbParameterCollection
        Private ReadOnly Inner As SqliteParameterCollection

        Friend Sub New(ByVal inner As SqliteParameterCollection)
            Me.Inner = inner
        End Sub

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Inner.Add(New SqliteParameter() With {.Value = value})
        End Sub

        Public Sub Clear()
            Inner.Clear()
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Inner As SqliteDataReader

        Friend Sub New(ByVal inner As SqliteDataReader)
            Me.Inner = inner
        End Sub

        Public Function Read() As Boolean
            Return Inner.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Inner(name)
            End Get
        End Property
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly SelectCommandText As String
        Private ReadOnly Connection As OleDbConnection

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Me.SelectCommandText = selectCommandText
            Connection = selectConnection
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Connection.Open()
            Using adapter As New SqliteDataAdapter(SelectCommandText, Connection.Inner)
                Return adapter.Fill(dataTable)
            End Using
        End Function
    End Class

End Namespace
