Imports Oracle.ManagedDataAccess.Client

' The data layer on both database kinds, through the forms' default instances (one per thread; each
' form test takes a fresh one). Each test starts from the seed (stubs/seed.sql) in the test folder's
' meso43.db; the criteria row of this user comes from stubs/start.sh. Modules 3 and 5 and the register
' side of module 6 need the register stand-in on 8043, the SQL Server kind the stand-in on 14330.
Public MustInherit Class DatenzugriffTests
    ''' <summary>
    ''' Each call builds a new data-access object of the kind the subclass picks, so every step
    ''' starts with fresh object state but shares the global settings.
    ''' </summary>
    Protected MustOverride Function Zugriff() As Datenzugriff

    ''' <summary>
    ''' art is written into g_dbeinstellungen.dbart after the ini is loaded, so it overrides the
    ''' ini's DB_ART: the Oracle class passes 2, the SQL Server class passes 1.
    ''' </summary>
    Protected Sub New(art As Short)
        Dim d = New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Einstellungen_laden()
        g_dbeinstellungen.dbart = art
        ' Walks up from the build folder to the first folder holding stubs/seed.sql. If there is
        ' none, d eventually becomes Nothing and the loop throws.
        Do Until IO.File.Exists(IO.Path.Combine(d.FullName, "stubs", "seed.sql"))
            d = d.Parent
        Loop
        ' The reset always goes through the Oracle client on meso43.db, whatever art is. One
        ' command deletes the person rows and then runs the seed script, so each test instance
        ' starts from the same persons.
        Using con As New OracleConnection("Data Source=meso43.db"), cmd = con.CreateCommand()
            con.Open()
            cmd.CommandText = "delete from person; " & IO.File.ReadAllText(IO.Path.Combine(d.FullName, "stubs", "seed.sql"))
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' Column j (13 = pnr, 12 = kennz, 0 = ewo) of frm_Person_zuordnen's hits, joined by ",".
    Private Function Spalte(j As Integer) As String
        ' Reads the default instance that the data layer's searches fill: anz_treffer is the hit
        ' count and pdatenfeld(i, j) is a cell. Two hits with pnr 2 and 5 give "2,5" for j = 13,
        ' and no hits give "".
        With Global.Meso43.My.MyProject.Forms.frm_Person_zuordnen
            Return String.Join(",", Enumerable.Range(0, .anz_treffer).Select(Function(i) .pdatenfeld(i, j)))
        End With
    End Function

    ' pnr and kennz of the persons with this resident ID.
    Private Function MitEwo(ewo As String) As String
        Zugriff().person_suche_ewonr(ewo, 2)
        ' The two columns are joined with no separator. pnr 3 with kennz "verstorben" gives
        ' "3verstorben", pnr 2 with an empty kennz gives "2", and no hit gives "".
        Return Spalte(13) & Spalte(12)
    End Function

    <Fact>
    Public Sub Start_findet_die_Kriterien_und_das_Modul()
        ' mesozugriff is reset first, so the assert of 1 proves that Daten_db set it from the
        ' criteria row.
        g_mesoeinstellungen.mesozugriff = 0
        Assert.Equal(1, Zugriff().Daten_db())
        Assert.Equal(1S, g_mesoeinstellungen.mesozugriff)
        ' No criteria row belongs to this user name, so Daten_db returns 0.
        g_dbeinstellungen.winnutzer = "NIEMAND"
        Assert.Equal(0, Zugriff().Daten_db())
    End Sub

    <Theory>
    <InlineData("", "", "Mül", "E", "", "", "2")>
    <InlineData("", "", "", "", "", "7a", "5")>
    Public Sub Freie_Suche_nimmt_jedes_Feld(ort$, strasse$, nname$, vname$, gebdat$, hsnr$, pnr$)
        ' The first row searches by "Mül" and "E" and expects pnr 2. The second searches only by
        ' house number "7a" and expects pnr 5.
        Zugriff().person_suche_frei(ort, strasse, nname, vname, gebdat, hsnr)
        Assert.Equal(pnr, Spalte(13))
    End Sub

    <Fact>
    Public Sub Zuordnen_traegt_die_EWO_Nr_ein_und_loescht_sie()
        ' Clearing the default instance makes the next read create a new form, so nothing from
        ' earlier tests remains.
        Global.Meso43.My.MyProject.Forms.frm_Person_zuordnen = Nothing
        Dim f = Global.Meso43.My.MyProject.Forms.frm_Person_zuordnen
        Using m As New Meldungen
            f.Show()
            Assert.Equal("AZ 100", f.txt_akte.Text)
            f.txt_nname.Text = "Müller"
            f.txt_vname.Text = "Erika"
            f.btn_daten_suchen.PerformClick()
            f.txt_ewonr.Text = "1002"
            ' Stores 1002 for the found person. The grid and a search by 1002 (pnr 2, empty kennz)
            ' both confirm it.
            f.btn_update.PerformClick()
            Assert.Equal("1002", f.grid_wwplus.Rows(0).Cells(0).Value)
            Assert.Equal("2", MitEwo("1002"))
            f.grid_wwplus.Rows(0).Selected = True
            ' The confirmation box is closed by Meldungen and its text recorded. The deletion
            ' still takes place, so afterwards no person carries 1002.
            f.btn_ewo_weg.PerformClick()
            Assert.Contains("Wollen Sie diese EWO-Nr wirklich löschen?", m.Texte)
            Assert.Equal("", MitEwo("1002"))
            f.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub Abgleich_speichert_Treffer_und_laesst_die_anderen()
        Global.Meso43.My.MyProject.Forms.frm_Daten_abgleich = Nothing
        Dim f = Global.Meso43.My.MyProject.Forms.frm_Daten_abgleich
        f.Show()
        ' Three records wait for matching. Two become hits and get 1002 and 1005, while "Fremd"
        ' (pnr 8) keeps an empty ewo and gives "8:".
        Assert.Equal("3", f.txt_anzds.Text)
        Using m As New Meldungen
            f.btn_abgleich.PerformClick()
            Assert.Empty(m.Texte)
        End Using
        Assert.Equal("Abgleich beendet", f.lbl_fertig.Text)
        Assert.Equal("2", f.txt_treffer.Text)
        Assert.Equal("2", MitEwo("1002"))
        Assert.Equal("5", MitEwo("1005"))
        Zugriff().person_suche_frei("", "", "Fremd", "", "", "")
        Assert.Equal("8:", Spalte(13) & ":" & Spalte(0))
        f.Hide()
    End Sub

    <Fact>
    Public Sub Statusabgleich_zaehlt_jeden_Status_und_schreibt_kennz()
        Global.Meso43.My.MyProject.Forms.abgleich_status = Nothing
        Dim f = Global.Meso43.My.MyProject.Forms.abgleich_status
        f.Show()
        Assert.Equal("5", f.txt_anz_db.Text)
        ' Packets of 2 over 5 records. The counts 1 deceased, 1 moved, 2 active and 1 without a
        ' hit add up to 5.
        f.txt_packet.Text = "2"
        Using m As New Meldungen
            f.btn_abgleich.PerformClick()
            Assert.Empty(m.Texte)
        End Using
        Assert.Equal({"1", "1", "2", "1"}, {f.txt_anz_verstorben.Text, f.txt_anz_verzogen.Text, f.txt_aktiv.Text, f.txt_no_treffer.Text})
        ' And, unlike AndAlso, evaluates both sides, so each property is read.
        Assert.True(f.lbl_fertig.Visible And f.Timer1.Enabled)
        Assert.Equal("3verstorben", MitEwo("1003"))
        Assert.Equal("7", MitEwo("9999"))
        f.Hide()
    End Sub

    <Fact>
    Public Sub Verbindungstest_scheitert_an_falscher_Datenquelle()
        Assert.True(Zugriff().test_connection())
        ' test_connection reads the global settings at call time. A missing database and a wrong
        ' password make it return False instead of throwing.
        g_dbeinstellungen.dbdatenbank = "fehlt.db"
        g_dbeinstellungen.dbpwd = "falsch"
        Assert.False(Zugriff().test_connection())
    End Sub
End Class

Public Class DatenzugriffOracleTests
    Inherits DatenzugriffTests
    Public Sub New()
        MyBase.New(2)
    End Sub
    Protected Overrides Function Zugriff() As Datenzugriff
        Return New datenzugriff_ora
    End Function
End Class

Public Class DatenzugriffSqlServerTests
    Inherits DatenzugriffTests
    Public Sub New()
        MyBase.New(1)
    End Sub
    Protected Overrides Function Zugriff() As Datenzugriff
        Return New Datenzugriff
    End Function
End Class
