' Stand-in for the OLE DB classes of System.Data and the Access engine behind them, which Mono does not
' have: the project compiles it in only off Windows, where it takes the place of System.Data's own.
' It holds only the members that FTestDB calls and hands the SQL on to SQLite (Mono.Data.Sqlite).
' The Data Source of the connection string names a Windows path: the database used is the file of
' that name in the program's own folder, a SQLite file that the build puts there.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Engine As New SqliteConnection
        Private Texto As String

        Public Property ConnectionString As String
            Get
                Return Texto
            End Get
            Set(ByVal value As String)
                Texto = value
                Dim Fuente As String = New DbConnectionStringBuilder With {.ConnectionString = value}("Data Source")
                Fuente = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Fuente.Substring(Fuente.LastIndexOfAny({"\"c, "/"c}) + 1))
                Engine.ConnectionString = "Data Source=" & Fuente & ";FailIfMissing=True"
            End Set
        End Property

        Public Sub Open()
            Engine.Open()
        End Sub

        Public Sub Close()
            Engine.Close()
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand With {.Engine = Engine.CreateCommand()}
        End Function
    End Class

    Public Class OleDbCommand
        Friend Engine As New SqliteCommand

        Public Property CommandType As CommandType
            Get
                Return Engine.CommandType
            End Get
            Set(ByVal value As CommandType)
                Engine.CommandType = value
            End Set
        End Property

        Public Property CommandText As String
            Get
                Return Engine.CommandText
            End Get
            Set(ByVal value As String)
                Engine.CommandText = value
            End Set
        End Property

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Engine.ExecuteReader())
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Engine As SqliteDataReader

        Friend Sub New(ByVal Engine As SqliteDataReader)
            Me.Engine = Engine
        End Sub

        Public ReadOnly Property FieldCount As Integer
            Get
                Return Engine.FieldCount
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal i As Integer) As Object
            Get
                Return Engine(i)
            End Get
        End Property

        Public Function GetName(ByVal i As Integer) As String
            Return Engine.GetName(i)
        End Function

        Public Function Read() As Boolean
            Return Engine.Read()
        End Function

        Public Sub Close()
            Engine.Close()
        End Sub
    End Class

    ' Fill and Dispose come from DbDataAdapter, which opens a closed connection and closes it again.
    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Sub New(ByVal SelectCommandText As String, ByVal SelectConnection As OleDbConnection)
            SelectCommand = New SqliteCommand(SelectCommandText, SelectConnection.Engine)
        End Sub
    End Class

End Namespace
