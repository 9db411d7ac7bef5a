' SKELETON (to be replaced by the database-layer work): members only, so that the build compiles.
Public Class Datenzugriff
    Public Function test_connection() As Boolean
        Return False
    End Function
    Public Function Daten_db() As Integer
        Return 0
    End Function
    Public Sub load_mssql_abgleich(ByVal n As Integer)
    End Sub
    Public Sub load_pers_abgleich()
    End Sub
    Public Sub person_suche_frei(ByVal ort As String, ByVal strasse As String, ByVal nname As String, ByVal vname As String, ByVal gebdat As String, ByVal hsnr As String)
    End Sub
    Public Sub person_suche_ewonr(ByVal ewonr As String, ByVal zielform As Integer)
    End Sub
    Public Sub schreibe_sql(ByVal sql As String)
    End Sub
    Public Function abgleich_meso(ByVal filter As String) As Boolean
        Return False
    End Function
    Public Sub abgleich_mssql(ByVal n As Integer)
    End Sub
End Class
