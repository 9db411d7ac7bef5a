' Shows a start-up status form that loads settings, checks the database and then opens one program
' module, using timers that run one after another. Load starts Timer1, Timer1 reads the ini file
' into the global settings objects, Timer2 tests the connection and reads data, and Timer4 hides
' this form and shows the chosen module form. Each tick turns its own timer off first, so each
' stage runs only once. A failed stage shows its error picture and stops the chain, leaving
' btn_ende to quit.
Imports System.Security.Principal
Public Class startform
    Private fstatus As Integer
    Public Function GetUserName() As String
        ' return current windows login name
        Dim prcWP As WindowsPrincipal
        Dim prcIdentity As WindowsIdentity = WindowsIdentity.GetCurrent

        prcWP = New WindowsPrincipal(prcIdentity)
        Dim wuser As String
        wuser = prcWP.Identity.Name
        Return wuser.Substring(wuser.IndexOf("\") + 1)
    End Function
    Private Sub startform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Waits one second before the settings load, so the form can show before Timer1_Tick reads
        ' the file.
        Timer1.Interval = 1000
        Timer1.Enabled = True
        ' Only the grey pictures stay visible at first; the stages later swap them for green or
        ' error pictures.
        bild_db_gruen.Visible = False
        bild_ini_gruen.Visible = False
        bild_ini_fehler.Visible = False
        bild_db_fehler.Visible = False
        Version.Text = VersionsDatum

    End Sub
    ''' <summary>
    ''' Fills g_mesoeinstellungen and g_dbeinstellungen from Einstellungen_meso.ini in the program
    ''' folder and builds the connection string. Any runtime error jumps to ini_fehler, which shows
    ''' the ini error picture and leaves the settings partly filled.
    ''' </summary>
    Private Sub einstellungen_laden()
        Dim meso_einstellungen As New lese_einstellungen
        Dim einstellungwert As Object
        Dim verbindung As String
        Dim nutzer64 As New base64
        Dim pwdpos As Integer
        On Error GoTo ini_fehler
        ' Clears the log before the start message, so each run's log begins with this entry.
        log.log_loeschen()
        log.LogMessage("Programm " & VersionsDatum & " gestartet lese Einstellungen Zeit: " & Now())
        meso_einstellungen.Pfad = Application.StartupPath + "\Einstellungen_meso.ini"
        g_mesoeinstellungen.mesoproxy = meso_einstellungen.WertLesen("meso", "PROXY", "", 1024)
        g_mesoeinstellungen.mesonutzer = meso_einstellungen.WertLesen("meso", "MESO_NUTZER", "", 1024)
        g_mesoeinstellungen.mesonutzer64 = nutzer64.DataToBase64(g_mesoeinstellungen.mesonutzer)
        g_mesoeinstellungen.mesopwd = meso_einstellungen.WertLesen("meso", "MESO_PW", "", 1024)
        g_mesoeinstellungen.mesopwd64 = nutzer64.DataToBase64(g_mesoeinstellungen.mesopwd)
        g_mesoeinstellungen.mesomandant = meso_einstellungen.WertLesen("meso", "MESO_MANDANT", "", 1024)
        g_mesoeinstellungen.mesourl = meso_einstellungen.WertLesen("meso", "MESOURL", "", 1024)
        g_mesoeinstellungen.request = meso_einstellungen.WertLesen("meso", "REQUEST", "", 1024)
        g_mesoeinstellungen.mesotimer = meso_einstellungen.WertLesen("meso", "TIMER", "", 1024)
        g_dbeinstellungen.dbserver = meso_einstellungen.WertLesen("datenbank", "DB_SERVER", "", 1024)
        g_dbeinstellungen.dbdatenbank = meso_einstellungen.WertLesen("datenbank", "DB_Datenbank", "", 1024)

        ' The database user is kept in upper case, just like the Windows user below.
        g_dbeinstellungen.dbuser = UCase(meso_einstellungen.WertLesen("datenbank", "DB_NUTZER", "", 1024))

        g_dbeinstellungen.dbpwd = meso_einstellungen.WertLesen("datenbank", "DB_PWD", "", 1024)
        g_dbeinstellungen.dbart = meso_einstellungen.WertLesen("datenbank", "DB_ART", "", 1024)
        g_dbeinstellungen.dbport = meso_einstellungen.WertLesen("datenbank", "DB_PORT", "", 1024)
        g_dbeinstellungen.winnutzer = UCase(GetUserName())
        ' Each optional key below uses the same check: a read value of -999 gets a fixed default,
        ' and any other value is stored as read. A value that cannot be compared with a number
        ' raises an error and lands in ini_fehler.
        einstellungwert = meso_einstellungen.WertLesen("meso_testen", "Testen", "", 1024)
        If einstellungwert = -999 Then
            g_mesoeinstellungen.mesotest = False

        Else
            g_mesoeinstellungen.mesotest = einstellungwert

        End If
        einstellungwert = meso_einstellungen.WertLesen("meso_testen", "Art", "", 1024)
        If einstellungwert = -999 Then
            g_mesoeinstellungen.mesoart = 1

        Else
            g_mesoeinstellungen.mesoart = einstellungwert

        End If
        einstellungwert = meso_einstellungen.WertLesen("meso_testen", "TimerON", "", 1024)
        If einstellungwert = -999 Then
            g_mesoeinstellungen.mesoTimerON = 0

        Else
            g_mesoeinstellungen.mesoTimerON = einstellungwert

        End If
        einstellungwert = meso_einstellungen.WertLesen("meso_suche", "AlleNamen", "", 1024)
        If einstellungwert = -999 Then
            g_mesoeinstellungen.mesoalleNamen = 0

        Else
            g_mesoeinstellungen.mesoalleNamen = einstellungwert

        End If
        einstellungwert = meso_einstellungen.WertLesen("meso_suche", "AlleVornamen", "", 1024)
        If einstellungwert = -999 Then
            g_mesoeinstellungen.mesoalleVorNamen = 0
        Else
            g_mesoeinstellungen.mesoalleVorNamen = einstellungwert
        End If
        einstellungwert = meso_einstellungen.WertLesen("meso_suche", "AlleWHG", "", 1024)
        If einstellungwert = -999 Then
            g_mesoeinstellungen.mesoalleWHG = 0
        Else
            g_mesoeinstellungen.mesoalleWHG = einstellungwert
        End If
        einstellungwert = meso_einstellungen.WertLesen("meso_suche", "LikeNamen", "", 1024)
        If einstellungwert = -999 Then
            g_mesoeinstellungen.mesolikeNamen = 0
        Else
            g_mesoeinstellungen.mesolikeNamen = einstellungwert
        End If
        einstellungwert = meso_einstellungen.WertLesen("meso_suche", "LikeVorNamen", "", 1024)
        If einstellungwert = -999 Then
            g_mesoeinstellungen.mesolikeVorNamen = 0
        Else
            g_mesoeinstellungen.mesolikeVorNamen = einstellungwert
        End If
        einstellungwert = meso_einstellungen.WertLesen("meso_suche", "LikeStrassen", "", 1024)
        If einstellungwert = -999 Then
            g_mesoeinstellungen.mesolikeStrassen = 0
        Else
            g_mesoeinstellungen.mesolikeStrassen = einstellungwert
        End If
        einstellungwert = meso_einstellungen.WertLesen("meso_suche", "LikeOrt", "", 1024)
        If einstellungwert = -999 Then
            g_mesoeinstellungen.mesolikeOrt = 0
        Else
            g_mesoeinstellungen.mesolikeOrt = einstellungwert
        End If
        einstellungwert = meso_einstellungen.WertLesen("meso_suche", "SuchGrund", "", 1024)
        If einstellungwert = -999 Then
            g_mesoeinstellungen.meso_suchgrund = False
        Else
            g_mesoeinstellungen.meso_suchgrund = einstellungwert
        End If

        ' DB_ART 1 builds a string with server and catalog. Any other value uses the DB_Datenbank
        ' entry alone as Data Source, so DB_SERVER does not appear in that string.
        If g_dbeinstellungen.dbart = 1 Then
            g_dbeinstellungen.dbconnect = "Data Source=" & g_dbeinstellungen.dbserver & ";" _
                & "Initial Catalog=" & g_dbeinstellungen.dbdatenbank & ";User ID=" & g_dbeinstellungen.dbuser _
                & ";Password=" & g_dbeinstellungen.dbpwd
        Else

            g_dbeinstellungen.dbconnect = "Data Source=" & g_dbeinstellungen.dbdatenbank & ";User Id=" & g_dbeinstellungen.dbuser _
        & ";Password=" & g_dbeinstellungen.dbpwd

        End If


        log.LogMessage("Pfad: " & meso_einstellungen.Pfad)
        verbindung = g_dbeinstellungen.dbconnect
        ' Hides the password before logging: 10 is the length of ";Password=", so
        ' "...;Password=abc" is logged as "...;Password=****".
        pwdpos = verbindung.IndexOf(";Password=")
        If pwdpos >= 0 Then verbindung = verbindung.Substring(0, pwdpos + 10) & "****"
        log.LogMessage("Verbindung: " & verbindung)
        log.LogMessage("Testen: " & g_mesoeinstellungen.mesotest)
        lbl_winnutzer.Text = "Windows-Nutzer: " & g_dbeinstellungen.winnutzer
        bild_ini_gruen.Visible = True
        bild_ini_grau.Visible = False
        Exit Sub
ini_fehler:
        bild_ini_grau.Visible = False
        bild_ini_fehler.Visible = True
        MsgBox(Err.Description)

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        ' Timer2 is enabled even when the settings load failed, so the database stage still runs
        ' with whatever settings were read.
        einstellungen_laden()

        Timer2.Enabled = True

    End Sub

    ''' <summary>
    ''' Uses Datenzugriff when DB_ART is 1 and datenzugriff_ora otherwise. A failed connection test
    ''' jumps to fehler, and the data read's result is kept in fstatus.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim datenzugriffdb As Datenzugriff
        Dim datenzugriffora As datenzugriff_ora
        Timer2.Enabled = False
        If g_dbeinstellungen.dbart = 1 Then
            datenzugriffdb = New Datenzugriff
            If datenzugriffdb.test_connection Then
                fstatus = datenzugriffdb.Daten_db()

            Else
                GoTo fehler

            End If
        Else
            datenzugriffora = New datenzugriff_ora
            If datenzugriffora.test_connection Then
                fstatus = datenzugriffora.Daten_db_ora()

            Else
                GoTo fehler
            End If
        End If
        ' A result of 0 is reported as an empty criteria table. The chain stops here, so Timer4 is
        ' never enabled.
        If fstatus = 0 Then
            MsgBox("Es sind Fehler aufgetreten - Kein Datensatz in Kriterientabelle")
            btn_ende.Visible = True

            Exit Sub
        End If

        ' In test mode the Art value from the ini replaces mesozugriff. Outside test mode, the
        ' mesozugriff value already held in the global settings decides which module runs.
        If g_mesoeinstellungen.mesotest Then
            g_mesoeinstellungen.mesozugriff = g_mesoeinstellungen.mesoart
        End If
        ' A value outside 1 to 7 leaves the status label unchanged.
        Select Case g_mesoeinstellungen.mesozugriff
            Case 1
                lbl_status.Text = "Programm-Modul:    Personensuche für neue Akte"
            Case 2
                lbl_status.Text = "Programm-Modul:    Familienmitglieder überprüfen"
            Case 3
                lbl_status.Text = "Programm-Modul:    Einmaliger Abgleich des Datenbestandes mit EWO"
            Case 4
                lbl_status.Text = "Programm-Modul:    Einstellungen testen"
            Case 5
                lbl_status.Text = "Programm-Modul:    Abgleich Personen Status"
            Case 6
                lbl_status.Text = "Programm-Modul:    Personen suchen und zuordnen"
            Case 7
                lbl_status.Text = "Programm-Modul:    Anmeldung testen"


        End Select

        ' Timer4 opens the module after its own interval, so the status label and green picture
        ' can be seen first.
        Timer4.Enabled = True
        bild_db_grau.Visible = False
        bild_db_gruen.Visible = True

        Exit Sub
fehler:
        MsgBox("Fehler bei der Datenbank - Anbindung")
        btn_ende.Visible = True
        bild_db_grau.Visible = False
        bild_db_fehler.Visible = True
    End Sub

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Timer4.Enabled = False
        ' The start form is hidden, not closed. A mesozugriff value outside 1 to 7 shows no form,
        ' and the program stays running with nothing visible.
        Me.Visible = False

        ' This repeats the test-mode override from Timer2_Tick. Setting the same value again
        ' changes nothing, and the form choice matches the status label.
        If g_mesoeinstellungen.mesotest Then
            g_mesoeinstellungen.mesozugriff = g_mesoeinstellungen.mesoart
        End If
        Select Case g_mesoeinstellungen.mesozugriff
            Case 1
                frm_person_suche.Show()
            Case 2
                frm_Person_abgleich.Show()
            Case 3
                frm_Daten_abgleich.Show()
            Case 4
                frm_einstellungnen.Show()
            Case 5
                abgleich_status.Show()
            Case 6
                frm_Person_zuordnen.Show()
            Case 7
                frm_anmelden.Show()

        End Select

    End Sub

    ''' <summary>
    ''' End stops the whole process at once, without closing the other forms first.
    ''' </summary>
    Private Sub btn_ende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ende.Click
        End
    End Sub

    Private Sub Version_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Version.Click

    End Sub


End Class
