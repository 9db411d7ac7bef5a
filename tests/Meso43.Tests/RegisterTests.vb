Imports System.ServiceModel
Imports System.ServiceModel.Channels

Public Class RegisterTests
    Public Sub New()
        Einstellungen_laden()
    End Sub

    ''' <summary>A person search as the forms make it: headers in an OperationContextScope.</summary>
    Private Function Suche(ByVal profil As Meso43.suchprofilPerson, ByVal pwd64 As String) As Meso43.suchergebnisPerson
        Dim client As New Meso43.MesoWebService43Client()
        ' The scope makes the client's channel current, so the HTTP headers set on
        ' OperationContext.Current go out with the next call.
        Using New OperationContextScope(client.InnerChannel)
            Dim kopf As New HttpRequestMessageProperty()
            ' The user name comes from the settings, while the password is a parameter so a test
            ' can send a wrong one.
            kopf.Headers.Add("X-username", g_mesoeinstellungen.mesonutzer64)
            kopf.Headers.Add("X-password", pwd64)
            OperationContext.Current.OutgoingMessageProperties(HttpRequestMessageProperty.Name) = kopf
            Return client.abfragePerson(profil)
        End Using
    End Function

    <Fact>
    Public Sub Person_search_sends_login_and_profile_and_returns_the_persons()
        ' Expects status "00" and exactly one person, 1002, with a street at the first dwelling.
        Dim erg = Suche(New Meso43.suchprofilPerson With {.mandant = 1, .name = "Mueller", .vornamen = "Erika", .hausnummer = -1}, g_mesoeinstellungen.mesopwd64)
        Assert.Equal("00", erg.ergebnisstatus)
        Dim p = Assert.Single(erg.personen)
        Assert.Equal("1002", p.eom)
        Assert.Equal("Hauptstraße", p.wohnungen(0).adresse.strasse.name)
    End Sub

    <Fact>
    Public Sub Refused_login_comes_back_with_status_and_text()
        ' The wrong password is encoded the same way. The refusal comes back as a status and text,
        ' not an exception, and personen is Nothing.
        Dim erg = Suche(New Meso43.suchprofilPerson With {.mandant = 1, .name = "Müller"}, New base64().DataToBase64("falsch"))
        Assert.NotEqual("00", erg.ergebnisstatus)
        Assert.False(String.IsNullOrEmpty(erg.ergebnistext))
        Assert.Null(erg.personen)
    End Sub
End Class
