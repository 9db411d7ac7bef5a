''' <summary>
''' Reads and writes keys of the ini file named by Pfad ([Sektion] lines with Schluessel=Wert
''' lines below them). Section and key names are matched without regard to case.
''' </summary>
Public Class lese_einstellungen
    Public Pfad As String

    ''' <summary>
    ''' Returns the text of the key, or "-999" when the section or the key is absent. A missing file
    ''' raises the file error.
    ''' </summary>
    Public Function WertLesen(ByVal Sektion As String, ByVal Schluessel As String, ByVal Standard As String, ByVal Groesse As Integer) As String
        Dim zeilen() As String = System.IO.File.ReadAllLines(Pfad)
        Dim i As Integer = zeile_suchen(zeilen, Sektion, Schluessel)
        If i < 0 Then Return "-999"
        Return Left(Trim(Mid(zeilen(i), InStr(zeilen(i), "=") + 1)), Groesse - 1)
    End Function

    ''' <summary>
    ''' Sets the key to Wert, adding the key (and its section) when absent. Returns 1 on success
    ''' and 0 when the file cannot be written.
    ''' </summary>
    Public Function WertSchreiben(ByVal Sektion As String, ByVal Schluessel As String, ByVal Wert As String) As Integer
        Dim zeilen As New List(Of String)
        Try
            If System.IO.File.Exists(Pfad) Then zeilen.AddRange(System.IO.File.ReadAllLines(Pfad))
            Dim i As Integer = zeile_suchen(zeilen.ToArray, Sektion, Schluessel)
            If i >= 0 Then
                zeilen(i) = Schluessel & "=" & Wert
            Else
                Dim s As Integer = zeilen.FindIndex(Function(z) String.Equals(Trim(z), "[" & Sektion & "]", StringComparison.OrdinalIgnoreCase))
                If s < 0 Then
                    zeilen.Add("[" & Sektion & "]")
                    zeilen.Add(Schluessel & "=" & Wert)
                Else
                    zeilen.Insert(s + 1, Schluessel & "=" & Wert)
                End If
            End If
            System.IO.File.WriteAllLines(Pfad, zeilen)
            Return 1
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Index of the key's line inside its section, -1 when there is none.
    ''' </summary>
    Private Function zeile_suchen(ByVal zeilen() As String, ByVal Sektion As String, ByVal Schluessel As String) As Integer
        Dim inSektion As Boolean = False
        For i As Integer = 0 To zeilen.Length - 1
            Dim z As String = Trim(zeilen(i))
            If z.StartsWith("[") Then
                inSektion = String.Equals(z, "[" & Sektion & "]", StringComparison.OrdinalIgnoreCase)
            ElseIf inSektion AndAlso InStr(z, "=") > 0 AndAlso String.Equals(Trim(Left(z, InStr(z, "=") - 1)), Schluessel, StringComparison.OrdinalIgnoreCase) Then
                Return i
            End If
        Next
        Return -1
    End Function
End Class
