' Stand-in for Oracle's ODP.NET client (Oracle.ManagedDataAccess), for this machine's tests and runs:
' the connection hands every call on to SQLite (Mono.Data.Sqlite). "Data Source" of the connection
' string names the database file (relative to the program's folder), which must exist; User Id and
' Password are ignored. Commands, parameters and readers are SQLite's, which take :name markers.
Imports System.Data
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Oracle.ManagedDataAccess.Client
    Public Class OracleConnection
        Inherits DbConnection
        Private ReadOnly db As SqliteConnection

        Public Sub New(verbindung As String)
            Dim b As New DbConnectionStringBuilder With {.ConnectionString = verbindung}
            db = New SqliteConnection("Data Source=" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, b("Data Source")) & ";FailIfMissing=True")
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return db.ConnectionString
            End Get
            Set(value As String)
                db.ConnectionString = value
            End Set
        End Property
        Public Overrides ReadOnly Property Database As String
            Get
                Return db.Database
            End Get
        End Property
        Public Overrides ReadOnly Property DataSource As String
            Get
                Return db.DataSource
            End Get
        End Property
        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return db.ServerVersion
            End Get
        End Property
        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return db.State
            End Get
        End Property
        Public Overrides Sub ChangeDatabase(name As String)
            db.ChangeDatabase(name)
        End Sub
        Public Overrides Sub Open()
            db.Open()
        End Sub
        Public Overrides Sub Close()
            db.Close()
        End Sub
        Protected Overrides Function BeginDbTransaction(stufe As IsolationLevel) As DbTransaction
            Return db.BeginTransaction(stufe)
        End Function
        Protected Overrides Function CreateDbCommand() As DbCommand
            Return db.CreateCommand()
        End Function
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then db.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
