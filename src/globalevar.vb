' Holds program-wide state: one shared instance each of the error, database and meso settings
' structures, a shared log object, and small helpers that normalise loosely typed values. With no
' declared return type, the helpers return Object: Nothing or empty text becomes "" or 0, dates
' are checked, and single quotes are swapped for backticks.
Option Explicit Off

Imports Oracle.ManagedDataAccess.Client
Imports Oracle.ManagedDataAccess.Types
Module globalevar

    Public Structure Datenabfrage
        Public fehlercode As String
        Public fehlertxt As String


    End Structure
    ''' <summary>
    ''' Module-level instances live for the whole run and start with all fields at their defaults
    ''' (Nothing, 0, False) until code assigns them.
    ''' </summary>
    Public g_Datenabfrage As Datenabfrage
    Public Structure dbeinstellungen
        Public dbuser As String
        Public dbpwd As String   '? tnsnames
        Public dbserver As String   '? tnsnames
        Public dbport As Int16  '? tnsnames
        Public dbart As Int16   '? oracle-user-pw
        Public dbdatenbank As String
        Public winnutzer As String
        Public dbconnect As String

    End Structure
    Public g_dbeinstellungen As dbeinstellungen

    Public Structure mesoeinstellungen
        Public mesonutzer As String
        Public mesonutzer64 As String
        Public mesomandant As Integer

        Public mesopwd As String
        Public mesopwd64 As String
        Public mesourl As String
        Public mesoproxy As String
        Public mesoport As Int16
        Public mesozugriff As Int16
        Public request As Boolean
        Public mesotimer As Long
        Public mesofilter As String
        Public mesotest As Boolean
        Public mesoart As Long
        Public mesoTimerON As Int16
        Public mesoalleNamen As Int16
        Public mesoalleVorNamen As Int16
        Public mesoalleWHG As Int16
        Public mesolikeNamen As Int16
        Public mesolikeVorNamen As Int16
        Public mesolikeStrassen As Int16
        Public mesolikeOrt As Int16
        Public meso_suchgrund As Boolean
        Public meso_verfahrensnutzer As String
        Public meso_aktenzeichen As String
        Public meso_abfragegrund As String

    End Structure
    Public g_mesoeinstellungen As mesoeinstellungen
    Public log As New schreibe_log
    Public Const VersionsDatum As String = "Version vom 29.03.2023"
    ''' <summary>
    ''' Only Nothing is replaced; anything else passes through unchanged, so DBNull.Value, for which
    ''' IsNothing is False, comes back as DBNull.
    ''' </summary>
    Public Function nns(ByVal wert As Object)
        'befüllt "nothing" mit "leerem String"
        If IsNothing(wert) Then
            nns = ""
        Else
            nns = wert
        End If
    End Function

    Public Function test_datum(ByVal wdatum As Object)
        test_datum = ""

        ' Or evaluates both sides, but Convert.ToString(Nothing) returns "" rather than throwing,
        ' so Nothing is still handled.
        If Not (IsNothing(wdatum) Or Convert.ToString(wdatum) = "") Then
            If Not IsDate(wdatum) Then
                ' Invalid text shows a blocking message box and the function still returns "", the
                ' same result as for empty input.
                MsgBox("ungültige Datumsangabe")
            Else
                test_datum = CDate(wdatum)
            End If
        End If

    End Function


    Public Function nnz(ByVal wert As Object)
        'befüllt "nothing" mit "0" wenn leerer String mit "0"
        If IsNothing(wert) Then
            nnz = 0
        Else
            ' AndAlso keeps the text comparison to String values; a number such as 5 is returned
            ' as is.
            If TypeOf wert Is String AndAlso wert = "" Then
                nnz = 0
            Else
                nnz = wert
            End If
        End If
    End Function

    Public Function test_zeichen(ByVal wert As Object) As String
        'befüllt "nothing" mit leerem String und ersetzt Hochkommas durch "`"
        If IsNothing(wert) Then
            test_zeichen = ""
        Else
            test_zeichen = wert
            ' Every single quote is replaced, e.g. "O'Neil" becomes "O`Neil"; text without quotes
            ' is returned as assigned above.
            If InStr(wert, "'") <> 0 Then
                test_zeichen = Replace(wert, "'", "`")
            End If
        End If
    End Function

End Module
