' Stand-in for the Jet OLE DB provider, which Mono's System.Data.OleDb can't reach (every member
' throws). Under the names that CALRARIX's own code finds before its Imports System.Data.OleDb:
' OleDb.OleDbConnection and a bare OleDbCommand. Only the members the program calls; the SQL
' passes through unchanged. The tables are kept for real in a SQLite file at the Data Source path
' (Mono.Data.Sqlite), created from the schema beside the program (<database name>.sql) when the
' file is missing. Compiled in only when not building on Windows.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace OleDb

    Public Class OleDbConnection
        Friend ReadOnly Connection As SqliteConnection
        Private ReadOnly DataFile As String

        ''' <summary>Takes the Data Source of an OLE DB connection string; |DataDirectory| is the
        ''' AppDomain's DataDirectory when set, else the program's folder.</summary>
        Public Sub New(ByVal ConnectionString As String)
            Dim Builder As New DbConnectionStringBuilder
            Builder.ConnectionString = ConnectionString
            DataFile = Builder("Data Source")
            If DataFile.StartsWith("|DataDirectory|") Then
                Dim Folder As String = AppDomain.CurrentDomain.GetData("DataDirectory")
                If Folder = "" Then Folder = AppDomain.CurrentDomain.BaseDirectory
                DataFile = Path.Combine(Folder, Mid(DataFile, Len("|DataDirectory|") + 1).TrimStart("\"c, "/"c))
            End If
            Connection = New SqliteConnection("Data Source=" & DataFile)
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Connection.State
            End Get
        End Property

        Public Sub Open()
            Dim Created As Boolean = Not File.Exists(DataFile)
            Connection.Open()
            If Created Then
                Using Schema As SqliteCommand = Connection.CreateCommand()
                    Schema.CommandText = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Path.ChangeExtension(Path.GetFileName(DataFile), ".sql")))
                    Schema.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub
    End Class
End Namespace

Public Class OleDbCommand
    Private ReadOnly Command As New SqliteCommand
    Private OpenedBy As OleDb.OleDbConnection

    Public Property Connection As OleDb.OleDbConnection
        Get
            Return OpenedBy
        End Get
        Set(ByVal value As OleDb.OleDbConnection)
            OpenedBy = value
            Command.Connection = value.Connection
        End Set
    End Property

    Public Property CommandText As String
        Get
            Return Command.CommandText
        End Get
        Set(ByVal value As String)
            Command.CommandText = value
        End Set
    End Property

    Public ReadOnly Property Parameters As SqliteParameterCollection
        Get
            Return Command.Parameters
        End Get
    End Property

    Public Function ExecuteNonQuery() As Integer
        Return Command.ExecuteNonQuery()
    End Function

    Public Function ExecuteReader() As DbDataReader
        Return Command.ExecuteReader()
    End Function
End Class
