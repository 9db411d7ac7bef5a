Imports System.Data.Common
Imports Oracle.ManagedDataAccess.Client

''' <summary>
''' Data layer on Oracle (Oracle.ManagedDataAccess.Client on the fields of g_dbeinstellungen): the same
''' statements and rules as Datenzugriff, on an Oracle connection with :name parameters. The *_ora
''' members are the names the forms call on this side.
''' </summary>
Public Class datenzugriff_ora
    Inherits Datenzugriff

    Protected Overrides Function verbindung() As DbConnection
        Return New OracleConnection("Data Source=" & g_dbeinstellungen.dbdatenbank & ";User Id=" & g_dbeinstellungen.dbuser _
            & ";Password=" & g_dbeinstellungen.dbpwd)
    End Function

    Protected Overrides Function marker() As String
        Return ":"
    End Function

    Public Function Daten_db_ora() As Integer
        Return Daten_db()
    End Function

    Public Sub load_oracle_abgleich(ByVal n As Integer)
        load_mssql_abgleich(n)
    End Sub

    Public Function abgleich_meso_ora(ByVal filter As String) As Boolean
        Return abgleich_meso(filter)
    End Function

    Public Sub abgleich_oracle(ByVal n As Integer)
        abgleich_mssql(n)
    End Sub
End Class
