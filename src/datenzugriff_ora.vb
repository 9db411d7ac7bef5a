' SKELETON (to be replaced by the database-layer work): members only, so that the build compiles.
Public Class datenzugriff_ora
    Inherits Datenzugriff
    Public Function Daten_db_ora() As Integer
        Return 0
    End Function
    Public Sub load_oracle_abgleich(ByVal n As Integer)
    End Sub
    Public Function abgleich_meso_ora(ByVal filter As String) As Boolean
        Return False
    End Function
    Public Sub abgleich_oracle(ByVal n As Integer)
    End Sub
End Class
