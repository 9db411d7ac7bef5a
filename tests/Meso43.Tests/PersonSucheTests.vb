Imports System.Data
Imports System.Reflection

' Module 1 (frm_person_suche) against the register stand-in on 127.0.0.1:8043. mesodaten writes
' into the form's default instance, so the tests work on that instance (one per thread).
Public Class PersonSucheTests
    ''' <summary>
    ''' Holds the default instance, the one that mesodaten fills.
    ''' </summary>
    Private ReadOnly frm As frm_person_suche

    Public Sub New()
        Einstellungen_laden()
        frm = Global.Meso43.My.MyProject.Forms.frm_person_suche
        frm.Show()
        ' The instance is shared by all tests on the thread, so its grids are cleared before each
        ' test.
        frm.grid1.DataSource = Nothing
        frm.Grid_Adresse.DataSource = Nothing
    End Sub

    Private Function Zeilen(grid As DataGridView) As List(Of DataRow)
        ' Throws when DataSource is not a DataTable, for example Nothing, which is why the
        ' name-less search checks Assert.Null instead.
        Return CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).ToList()
    End Function

    ' Runs the action and closes each message box it opens; returns their texts.
    Private Function Gemeldet(aktion As Action) As List(Of String)
        ' MsgBox pumps messages in its modal loop, so Meldungen's timer closes each box during
        ' aktion. The list stays readable after Dispose stops the timer.
        Using m As New Meldungen
            aktion()
            Return m.Texte
        End Using
    End Function

    <Fact>
    Public Sub Suche_nach_Name_zeigt_die_Personen_und_die_Trefferzahl()
        frm.txt_nname.Text = "Müller"
        frm.txt_ort.Text = "Musterstadt"
        Assert.Empty(Gemeldet(Sub() frm.btn_suchen.PerformClick()))
        Dim z = Zeilen(frm.grid1)
        ' Sorted so that the comparison does not depend on the order of the rows.
        Assert.Equal({"1001", "1002"}, z.Select(Function(r) CStr(r("EWO-ID"))).OrderBy(Function(s) s))
        Assert.All(z, Sub(r) Assert.Equal("Müller", r("Name")))
        Assert.EndsWith("Anzahl Treffer:2", frm.txt_status.Text)
    End Sub

    <Fact>
    Public Sub Suche_zeigt_auch_Personen_ohne_Wohnung_und_ohne_Strasse()
        frm.txt_nname.Text = "Neumann"
        frm.txt_ort.Text = ""
        Assert.Empty(Gemeldet(Sub() frm.btn_suchen.PerformClick()))
        Dim z = Zeilen(frm.grid1).OrderBy(Function(r) CStr(r("EWO-ID"))).ToList()
        Assert.Equal({"1007", "1008"}, z.Select(Function(r) CStr(r("EWO-ID"))))
        ' After sorting, z(1) is 1008. ToString gives "" for both an empty string and DBNull.
        Assert.Equal({"", "12", "Musterstadt"}, {z(1)("Strasse").ToString(), z(1)("HsNr"), z(1)("Ort")})
    End Sub

    <Fact>
    Public Sub Suche_ohne_Namen_meldet_es_und_fragt_nicht_an()
        frm.txt_nname.Text = ""
        frm.txt_ort.Text = "Musterstadt"
        Assert.Equal({"Sie müssen einen Nachnamen eintragen!"}, Gemeldet(Sub() frm.btn_suchen.PerformClick()))
        ' No request was made, so DataSource is still the Nothing set in New.
        Assert.Null(frm.grid1.DataSource)
    End Sub

    <Fact>
    Public Sub Suche_nach_EWO_Nr_zeigt_die_Person()
        frm.txt_ewonr.Text = "1002"
        Assert.Empty(Gemeldet(Sub() frm.btn_ewo.PerformClick()))
        Dim r = Assert.Single(Zeilen(frm.grid1))
        Assert.Equal("1002", r("EWO-ID"))
        Assert.Equal("Erika", r("Vorname"))
        frm.txt_ewonr.Text = "1007"
        Assert.Empty(Gemeldet(Sub() frm.btn_ewo.PerformClick()))
        Assert.Equal("1007", Assert.Single(Zeilen(frm.grid1))("EWO-ID"))
    End Sub

    <Fact>
    Public Sub Klick_auf_eine_Person_zeigt_alle_ihre_Adressen_mit_dem_Abfragegrund()
        ' Builds the grid source by hand with only an EWO-ID column, so the click handler needs no
        ' earlier search.
        Dim dt As New DataTable
        dt.Columns.Add("EWO-ID")
        dt.Rows.Add("1006")
        frm.grid1.DataSource = dt
        frm.txt_nutzer.Text = "Sachbearbeiter"
        frm.txt_akte.Text = "AZ-7"
        frm.txt_grund.Text = "Wohngeld"
        ' These globals are reset in Finally, so the rows clicked later and the other tests use
        ' the defaults.
        g_mesoeinstellungen.meso_suchgrund = True
        g_mesoeinstellungen.mesoalleWHG = -1 ' ini [meso_suche] AlleWHG=-1: all dwellings, not only the current one
        Try
            ' OnCellClick is protected, so reflection calls it to raise CellClick as a user click
            ' would. Row 0 is 1006.
            Assert.Empty(Gemeldet(Sub() GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.grid1, {New DataGridViewCellEventArgs(0, 0)})))
        Finally
            g_mesoeinstellungen.meso_suchgrund = False
            g_mesoeinstellungen.mesoalleWHG = 0
        End Try
        Assert.Equal("Sachbearbeiter|AZ-7|Wohngeld", g_mesoeinstellungen.meso_verfahrensnutzer & "|" & g_mesoeinstellungen.meso_aktenzeichen & "|" & g_mesoeinstellungen.meso_abfragegrund)
        Dim z = Zeilen(frm.Grid_Adresse)
        ' 1006 has two addresses: index 0 old and index 1 current.
        Assert.Equal({"0", "1"}, z.Select(Function(r) CStr(r("Index"))))
        Assert.Equal({"alt", "aktuell"}, z.Select(Function(r) CStr(r("Status"))))
        ' Rows 1 and 2 are 1007 and 1008. With AlleWHG back at 0, the last click shows 1008's one
        ' address, with an empty street.
        dt.Rows.Add("1007")
        dt.Rows.Add("1008")
        For i = 1 To 2
            Dim zeile = i
            Assert.Empty(Gemeldet(Sub() GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.grid1, {New DataGridViewCellEventArgs(0, zeile)})))
        Next
        Dim a = Assert.Single(Zeilen(frm.Grid_Adresse))
        Assert.Equal({"", "Musterstadt"}, {a("Strasse").ToString(), a("Ort")})
    End Sub
End Class
