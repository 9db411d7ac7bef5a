''' <summary>
''' Checks that lese_einstellungen reads and writes a fresh temporary ini for each test. Section and
''' key names match regardless of case, and a key that is missing from its section reads as "-999".
''' Written keys, including those of a new section, read back while the other keys keep their
''' values.
''' </summary>
Public Class EinstellungenTests
    Private ReadOnly ini As New lese_einstellungen With {.Pfad = IO.Path.GetTempFileName()}

    Public Sub New()
        IO.File.WriteAllLines(ini.Pfad, {"[meso]", "MESOURL = http://127.0.0.1:8043/x", "[datenbank]", "DB_ART=2"})
    End Sub

    <Fact>
    Public Sub Reads_a_key_of_its_section_and_minus_999_when_absent()
        Assert.Equal("http://127.0.0.1:8043/x", ini.WertLesen("MESO", "mesourl", "", 1024))
        Assert.Equal("-999", ini.WertLesen("meso", "DB_ART", "", 1024))
        Assert.Equal("-999", ini.WertLesen("meso_testen", "Testen", "", 1024))
    End Sub

    <Fact>
    Public Sub Writes_a_key_and_a_new_section_that_read_back()
        ' WertSchreiben returns nonzero when the write succeeds.
        Assert.NotEqual(0, ini.WertSchreiben("datenbank", "DB_ART", "1"))
        Assert.NotEqual(0, ini.WertSchreiben("meso_suche", "AlleNamen", "-1"))
        Assert.Equal("1", ini.WertLesen("datenbank", "DB_ART", "", 1024))
        Assert.Equal("-1", ini.WertLesen("meso_suche", "AlleNamen", "", 1024))
        Assert.Equal("http://127.0.0.1:8043/x", ini.WertLesen("meso", "MESOURL", "", 1024))
    End Sub
End Class
