''' <summary>
''' The start and modules 2, 4 and 7 as a user runs them, against the stand-ins that tests/run.sh
''' starts on the test folder's meso43.db. Settings come from the shipped ini beside the tests.
''' </summary>
Public Class ModulTests
    Implements IDisposable
    ''' <summary>
    ''' The shipped ini lies beside the test binaries.
    ''' </summary>
    Private ReadOnly iniPfad As String = Application.StartupPath & "/Einstellungen_meso.ini"
    ''' <summary>
    ''' The ini is read once per test instance and written back in Dispose, so tests that change or
    ''' delete it leave it as they found it.
    ''' </summary>
    Private ReadOnly iniInhalt As String = IO.File.ReadAllText(iniPfad)
    Private ReadOnly m As New Meldungen
    ''' <summary>
    ''' Every start form that Starten creates is kept here and disposed at the end.
    ''' </summary>
    Private ReadOnly gestartet As New List(Of startform)

    Public Sub New()
        ' Hides forms left by earlier tests, so that Offen, which only finds visible forms, sees
        ' only this test's forms.
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Hide()
        Next
        Einstellungen_laden()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.WriteAllText(iniPfad, iniInhalt)
        gestartet.ForEach(Sub(f) f.Dispose())
        m.Dispose()
    End Sub

    Private Sub Ini(ByVal sektion As String, ByVal schluessel As String, ByVal wert As String)
        Dim e As New lese_einstellungen With {.Pfad = iniPfad}
        e.WertSchreiben(sektion, schluessel, wert)
    End Sub

    Private Function Sql(ByVal befehl As String) As Object
        ' Returns the first column of the first row, or Nothing for statements that return no
        ' rows, such as update.
        Using con As New Oracle.ManagedDataAccess.Client.OracleConnection("Data Source=meso43.db"), cmd = con.CreateCommand()
            con.Open()
            cmd.CommandText = befehl
            Return cmd.ExecuteScalar()
        End Using
    End Function

    '''<summary>Shows a new start form and lets its timed steps run until fertig holds (15 s at most).</summary>
    Private Function Starten(ByVal fertig As Func(Of startform, Boolean)) As startform
        Dim f As New startform
        gestartet.Add(f)
        f.Show()
        ' Polls every 100 ms while pumping messages. After 15 s it returns the form in whatever
        ' state it is, so the asserts report the failure.
        Dim ende = Now.AddSeconds(15)
        Do Until fertig(f) OrElse Now > ende
            m.Warten(100)
        Loop
        Return f
    End Function

    Private Function Offen(ByVal typ As Type) As Form
        Return Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType() Is typ AndAlso f.Visible)
    End Function

    <Theory>
    <InlineData("1")>
    <InlineData("2")>
    Public Sub Start_opens_the_module_of_the_criteria_row_with_its_requester_file_and_reason(ByVal dbart As String)
        ' The same start runs once with DB_ART 1 and once with 2.
        Ini("datenbank", "DB_ART", dbart)
        Global.Meso43.My.MyProject.Forms.frm_person_suche = Nothing
        ' The start form hides itself once it has opened the module, so waiting for it to be
        ' invisible waits for the module.
        Dim f = Starten(Function(s) Not s.Visible)
        Assert.Equal("Programm-Modul:    Personensuche für neue Akte", f.lbl_status.Text)
        Dim p As frm_person_suche = Offen(GetType(frm_person_suche))
        Assert.Equal({"Sachbearbeiter", "AZ 100", "Wohngeldantrag"}, {p.txt_nutzer.Text, p.txt_akte.Text, p.txt_grund.Text})
        p.Hide()
        Assert.Empty(m.Texte)
    End Sub

    <Fact>
    Public Sub Start_without_criteria_row_says_so_and_opens_nothing()
        ' Saves pcname and points the row at another PC so no row matches this user. Finally
        ' restores the value even when an assert fails.
        Dim zeile = Sql("select pcname from tmp_meso_kriterien")
        Sql("update tmp_meso_kriterien set pcname = 'ANDERER'")
        Try
            Dim f = Starten(Function(s) m.Texte.Count > 0)
            Assert.Equal({"Es sind Fehler aufgetreten - Kein Datensatz in Kriterientabelle"}, m.Texte)
            Assert.True(f.btn_ende.Visible, "btn_ende")
            Assert.True(f.Visible, "startform")
        Finally
            Sql("update tmp_meso_kriterien set pcname = '" & zeile & "'")
        End Try
    End Sub

    <Fact>
    Public Sub Start_without_ini_shows_the_red_settings_icon()
        ' Dispose recreates the deleted file from iniInhalt.
        IO.File.Delete(iniPfad)
        Dim f = Starten(Function(s) m.Texte.Count > 0)
        Assert.True(f.bild_ini_fehler.Visible)
        Assert.False(f.bild_ini_gruen.Visible)
        Assert.Contains("Einstellungen_meso.ini", m.Texte(0))
    End Sub

    <Fact>
    Public Sub Start_with_unreachable_database_shows_the_red_database_icon()
        ' Points DB_SERVER at an address where the connection fails.
        Ini("datenbank", "DB_SERVER", "127.0.0.1,1")
        Dim f = Starten(Function(s) m.Texte.Count > 0)
        Assert.True(f.bild_db_fehler.Visible)
        Assert.Contains("Fehler bei der Datenbank - Anbindung", m.Texte)
    End Sub

    <Fact>
    Public Sub Module_4_tests_database_streets_clients_persons_and_properties()
        Dim f As New frm_einstellungnen
        f.Show()
        f.btn_dbtest.PerformClick()
        Assert.Equal("Zugriff erfolgreich", f.txt_dbstatus.Text)
        f.btn_ewotest.PerformClick()
        Assert.Contains("Hauptstraße", f.kmb_strassen.Items.Cast(Of String))
        f.btn_mandant_test.PerformClick()
        Assert.StartsWith("Anzahl Mandanten :2", f.txt_ewo_status.Text)
        f.Txt_pname.Text = "Mül"
        f.btn_test_person.PerformClick()
        Assert.Contains("Anzahl Treffer:2", f.txt_ewo_status.Text)
        f.btn_prop.PerformClick()
        ' Gives the message box time to appear and be closed by Meldungen before its text is read.
        m.Warten(300)
        Assert.Contains("Eigenschften von Meso.Person", m.Texte.Single())
        f.txt_dbpwd.Text = "falsch"
        f.btn_dbtest.PerformClick()
        Assert.Equal("", f.txt_dbstatus.Text)
        f.Hide()
    End Sub

    <Fact>
    Public Sub Module_7_tests_login_streets_persons_dwellings_and_writes_the_defaults()
        Dim f As New frm_anmelden
        f.Show()
        f.btn_anmelden.PerformClick()
        Assert.StartsWith("Anzahl Mandanten :2", f.txt_meldung.Text)
        f.btn_1.PerformClick()
        Assert.Contains("Strasse: Kirchplatz", f.txt_meldung.Text)
        f.txt_su_name.Text = "Mueller"
        f.txt_su_ort.Text = "Musterstadt"
        f.btn_einfach.PerformClick()
        Assert.Contains("Anzahl Treffer:2", f.txt_meldung.Text)
        f.txt_ewoid.Text = "1006"
        f.ktr_alle_whg.Checked = True
        f.btn_whg.PerformClick()
        Assert.Contains("Anzahl Treffer:1", f.txt_meldung.Text)
        Assert.Contains("i= 1", f.txt_meldung.Text)
        Assert.Contains("Kirchplatz", f.txt_meldung.Text)
        f.ktr_like_name.Checked = False
        ' Checkbox states are written as VB booleans. The unchecked ktr_like_name gives "0" and
        ' the checked ktr_alle_whg gives "-1".
        f.btn_ini_schreiben.PerformClick()
        m.Warten(300)
        Assert.Equal({"Daten wurden geschrieben"}, m.Texte)
        Dim e As New lese_einstellungen With {.Pfad = iniPfad}
        Assert.Equal("0", e.WertLesen("meso_suche", "LikeNamen", "", 1024))
        Assert.Equal("-1", e.WertLesen("meso_suche", "AlleWHG", "", 1024))
        f.Hide()
    End Sub

    <Fact>
    Public Sub Module_2_loads_the_file_asks_the_register_and_writes_the_rows()
        ' Empties the table, so the count below sees only rows the child process writes.
        Sql("delete from tmp_meso_ewo_daten")
        ' Testen=1 and Art=2 make the child's start open module 2, which Module_2_child_process
        ' waits for.
        Ini("meso_testen", "Testen", "1")
        Ini("meso_testen", "Art", "2")
        ' Runs only the Kindprozess test in a separate mono process, because taking over the data
        ' ends the program. The working folder is the test folder, so the child uses the same ini
        ' and database.
        Dim p = Process.Start(New ProcessStartInfo("mono", "xunit.console.exe Meso43.Tests.dll -noshadow -trait Art=Kindprozess") With {.UseShellExecute = False, .WorkingDirectory = Application.StartupPath})
        ' Waits at most 60 s. Exit code 0 means the child's test passed.
        Assert.True(p.WaitForExit(60000))
        Assert.Equal(0, p.ExitCode)
        ' Expects three rows for EWO IDs 1001 and 1002 under this user's pcname.
        Assert.Equal("3", CStr(Sql("select count(*) from tmp_meso_ewo_daten where ewo_id in ('1001', '1002') and pcname = '" & g_dbeinstellungen.winnutzer & "'")))
    End Sub

    <Fact>
    Public Sub Module_2_asks_the_register_for_every_person_also_after_one_without_dwelling()
        Global.Meso43.My.MyProject.Forms.frm_Person_abgleich = Nothing
        Dim f = Global.Meso43.My.MyProject.Forms.frm_Person_abgleich
        f.Show()
        ' Puts 1007 first. The expected order 1007, 1001, 1002 shows that the search goes on past
        ' the person without a dwelling.
        f.ewofeld_p(0) = "1007"
        f.btn_suche.PerformClick()
        Assert.Equal({"1007", "1001", "1002"}, f.GridMeso.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)))
        f.Hide()
    End Sub

    ''' <summary>
    ''' Runs in a child process only (tests/run.sh leaves it out), since "Daten übernehmen" ends the
    ''' program: starts module 2 as the ini says, fetches the register data and takes it over.
    ''' </summary>
    <Fact, Trait("Art", "Kindprozess")>
    Public Sub Module_2_child_process()
        ' Waits until module 2's form is visible.
        Starten(Function(s) Offen(GetType(frm_Person_abgleich)) IsNot Nothing)
        Dim f = CType(Offen(GetType(frm_Person_abgleich)), frm_Person_abgleich)
        Assert.Equal(2, f.grid_wwplus.Rows.Count)
        f.btn_suche.PerformClick()
        Assert.True(f.GridMeso.Rows.Count >= 2)
        ' This click ends the process, so nothing may follow it.
        f.btn_uebernahme.PerformClick()
    End Sub
End Class
