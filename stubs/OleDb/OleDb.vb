' Stand-in for System.Data.OleDb with the Jet 4.0 provider, which Mono does not implement. It is
' compiled into GSGameMenu only off Windows. The share's Access database files are SQLite files
' here, and the work is handed on to Mono.Data.Sqlite. Only the members that the menu calls are here.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable
        Friend ReadOnly Sqlite As New SqliteConnection()

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Only Data Source is read: the backslash path becomes the platform's.
        ''' </summary>
        Public Sub New(connectionString As String)
            Dim source As String = Regex.Match(connectionString, "Data Source=([^;]*)").Groups(1).Value
            Sqlite.ConnectionString = "Data Source=" & Path.GetFullPath(source.Replace("\"c, Path.DirectorySeparatorChar))
        End Sub

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub

        Public Function GetSchema(collectionName As String, restrictionValues As String()) As DataTable
            Return Sqlite.GetSchema(collectionName, restrictionValues)
        End Function
    End Class

    Public Class OleDbCommand
        Implements IDisposable
        Private ReadOnly Command As New SqliteCommand()
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection(Command)

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Jet's Yes and No literals are SQLite's TRUE and FALSE.
        ''' </summary>
        Public Sub New(commandText As String, connection As OleDbConnection)
            Command.CommandText = Regex.Replace(Regex.Replace(commandText, "\bYes\b", "TRUE"), "\bNo\b", "FALSE")
            Me.Connection = connection
        End Sub

        Public Function ExecuteReader() As OleDbDataReader
            Command.Connection = Connection.Sqlite
            Return New OleDbDataReader(Command.ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Command.Connection = Connection.Sqlite
            Return Command.ExecuteNonQuery()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Command.Dispose()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly Command As SqliteCommand

        Friend Sub New(command As SqliteCommand)
            Me.Command = command
        End Sub

        ''' <summary>
        ''' As in OLE DB, the name is not used: each ? takes the next value added.
        ''' </summary>
        Public Sub AddWithValue(parameterName As String, value As Object)
            Command.Parameters.Add(New SqliteParameter() With {.Value = value})
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Reader As SqliteDataReader

        Friend Sub New(reader As SqliteDataReader)
            Me.Reader = reader
        End Sub

        Public Function Read() As Boolean
            Return Reader.Read()
        End Function

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return Reader(name)
            End Get
        End Property

        Public Sub Close()
            Reader.Close()
        End Sub
    End Class
End Namespace
