' STAND-IN for the municipal resident-register web service (MesoWebService43), for this machine's
' tests and runs (the real service can't be had here). Answers the SOAP 1.1 calls abfragePerson,
' abfrageStrassen and abfrageMandanten of the program's client from register.xml beside the exe
' (read again on every call): user and password, clients with their streets and persons.
' Usage: mono MesoService.exe PORT   (listens on http://127.0.0.1:PORT/MesoWebService43)
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization
Imports MesoService.Meso43

<XmlRoot("register")>
Public Class Register
    <XmlAttribute> Public nutzer As String
    <XmlAttribute> Public passwort As String
    <XmlElement("mandant")> Public mandanten As Gemeinde()
End Class

Public Class Gemeinde
    <XmlAttribute> Public nummer As Integer
    <XmlAttribute> Public name As String
    <XmlElement("strasse")> Public strassen As strasseGIS41()
    <XmlElement("person")> Public personen As person()
End Class

Module MesoService
    Const NS = "MesoWebService43", SOAP = "http://schemas.xmlsoap.org/soap/envelope/"
    ReadOnly serialisierer As New Dictionary(Of String, XmlSerializer)

    Sub Main(args() As String)
        Dim l As New HttpListener
        l.Prefixes.Add("http://127.0.0.1:" & args(0) & "/MesoWebService43/")
        l.Start()
        Console.WriteLine("Register stand-in on http://127.0.0.1:" & args(0) & "/MesoWebService43")
        Do
            Dim k = l.GetContext()
            Try
                Antworte(k)
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                ' An unknown action or a malformed request gets status 500 with an empty body
                ' here, whereas a SOAP 1.1 service reports a failure as a Fault element in the
                ' response body.
                k.Response.StatusCode = 500
                k.Response.Close()
            End Try
        Loop
    End Sub

    Function Ser(typ As Type, wurzel As String) As XmlSerializer
        Dim s As XmlSerializer = Nothing
        If Not serialisierer.TryGetValue(typ.Name & wurzel, s) Then
            s = If(wurzel = "", New XmlSerializer(typ), New XmlSerializer(typ, New XmlRootAttribute(wurzel) With {.Namespace = NS}))
            serialisierer(typ.Name & wurzel) = s
        End If
        Return s
    End Function

    Sub Antworte(k As HttpListenerContext)
        Dim doc As New XmlDocument
        doc.Load(k.Request.InputStream)
        Dim anfrage = doc.DocumentElement.Item("Body", SOAP).SelectSingleNode("*")
        Dim aktion = k.Request.Headers("SOAPAction")
        Dim reg As Register
        Using f = File.OpenRead(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "register.xml"))
            reg = Ser(GetType(Register), "").Deserialize(f)
        End Using
        Dim sw As New StringWriter
        Using w = XmlWriter.Create(sw, New XmlWriterSettings With {.OmitXmlDeclaration = True})
            w.WriteStartElement("s", "Envelope", SOAP)
            w.WriteStartElement("s", "Body", SOAP)
            If aktion.Contains("abfrageMandanten") Then
                ' The client list needs no login.
                For Each g In reg.mandanten
                    Ser(GetType(mandant), "mandanten").Serialize(w, New mandant With {.nummer = g.nummer, .name = g.name})
                Next
            Else
                Dim e As suchergebnis = If(aktion.Contains("abfragePerson"), New suchergebnisPerson, New suchergebnisStrassenGIS41)
                If Not aktion.Contains("abfragePerson") AndAlso Not aktion.Contains("abfrageStrassen") Then Throw New Exception("unbekannte Aktion " & aktion)
                Dim p As suchprofil41 = Ser(If(TypeOf e Is suchergebnisPerson, GetType(suchprofilPerson), GetType(suchprofil41)), "suchprofil").Deserialize(New XmlNodeReader(anfrage))
                Dim g = reg.mandanten.FirstOrDefault(Function(m) m.nummer = p.mandant)
                If Kopf(k, "X-username") <> reg.nutzer OrElse Kopf(k, "X-password") <> reg.passwort Then
                    e.ergebnisstatus = "10"
                    e.ergebnistext = "Anmeldung fehlgeschlagen: Nutzer oder Passwort falsch"
                ElseIf g Is Nothing Then
                    e.ergebnisstatus = "20"
                    e.ergebnistext = "Mandant " & p.mandant & " unbekannt"
                Else
                    e.ergebnisstatus = "00"
                    e.ergebnistext = "Anfrage erfolgreich"
                    If TypeOf e Is suchergebnisPerson Then
                        CType(e, suchergebnisPerson).personen = Suche(g, p)
                    Else
                        CType(e, suchergebnisStrassenGIS41).strassen = g.strassen
                    End If
                End If
                e.zeitpunkt = Now.ToString("dd.MM.yyyy HH:mm:ss")
                e.version = "4.3"
                e.zusatzinformationen = ""
                Ser(e.GetType(), "suchergebnis").Serialize(w, e)
            End If
        End Using
        Dim b = New UTF8Encoding(False).GetBytes(sw.ToString())
        k.Response.ContentType = "text/xml; charset=utf-8"
        k.Response.KeepAlive = False
        k.Response.ContentLength64 = b.Length
        k.Response.OutputStream.Write(b, 0, b.Length)
        k.Response.Close()
    End Sub

    ' Header text from base64 (Latin-1, as the program's base64 class writes it); Nothing when absent or broken.
    Function Kopf(k As HttpListenerContext, name As String) As String
        Try
            Return Encoding.GetEncoding(28591).GetString(Convert.FromBase64String(k.Request.Headers(name)))
        Catch
            Return Nothing
        End Try
    End Function

    ' Case and umlaut spelling (ä/ae, ö/oe, ü/ue, ß/ss) do not count; "like" means starts with.
    Function Passt(feld As String, wert As String, wie As Boolean) As Boolean
        If String.IsNullOrWhiteSpace(wert) Then Return True
        Dim n = Function(s As String) If(s, "").Trim().ToLowerInvariant().Replace("ä", "ae").Replace("ö", "oe").Replace("ü", "ue").Replace("ß", "ss")
        Return If(wie, n(feld).StartsWith(n(wert)), n(feld) = n(wert))
    End Function

    ' Persons of the client: by resident IDs when any are given, else by every given field. Dwellings:
    ' all with alleWohnungenInnerhalb, else the current ones (the last one when none is current).
    Function Suche(g As Gemeinde, p As suchprofilPerson) As person()
        Dim ids = If(p.eoms, {}).Where(Function(i) Not String.IsNullOrWhiteSpace(i)).Select(Function(i) i.Trim()).ToList()
        Dim ohneAdresse = String.IsNullOrWhiteSpace(p.ort) AndAlso String.IsNullOrWhiteSpace(p.strasse) AndAlso p.hausnummer <= 0 AndAlso String.IsNullOrWhiteSpace(p.postleitzahl)
        Dim treffer As New List(Of person)
        For Each q In If(g.personen, {})
            Dim alle = If(q.wohnungen, {})
            Dim whg = If(p.alleWohnungenInnerhalb, alle, alle.Where(Function(w) w.aktuell).ToArray())
            If whg.Length = 0 AndAlso alle.Length > 0 Then whg = {alle.Last()}
            If ids.Count > 0 Then
                If Not ids.Contains(q.eom) Then Continue For
            ElseIf Not ((Passt(q.name?.name1, p.name, p.likeName) OrElse p.alleNamen AndAlso Passt(q.geburtsname?.name1, p.name, p.likeName)) _
                    AndAlso (Passt(q.vornamen, p.vornamen, p.likeVornamen) OrElse Passt(q.rufnamen, p.vornamen, p.likeVornamen)) _
                    AndAlso Passt(q.geburtsdaten?.geburtsdatum, p.geburtsdatum, False) _
                    AndAlso (ohneAdresse OrElse whg.Any(Function(w) Passt(w.adresse.ort?.name, p.ort, p.likeOrt) _
                        AndAlso Passt(w.adresse.strasse?.name, p.strasse, p.likeStrasse) _
                        AndAlso (p.hausnummer <= 0 OrElse w.adresse.hausnummer = p.hausnummer) _
                        AndAlso Passt(w.adresse.postleitzahl, p.postleitzahl, False)))) Then
                Continue For
            End If
            q.wohnungen = whg
            treffer.Add(q)
        Next
        Return treffer.ToArray()
    End Function
End Module
