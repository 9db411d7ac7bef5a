' Queries a person register through the generated Meso43 web-service client and shows the results
' in Windows Forms grids and status boxes. SuchePersonen, SuchePersonEwonr, SucheAdressen and
' datenabgleich share one setup sequence. They force TLS 1.2 and install a certificate callback on
' ServicePointManager, set chain-trust validation on the client, and optionally route traffic
' through the configured proxy. Each then fills a suchprofilPerson from its parameters and the
' shared g_mesoeinstellungen settings, and calls abfragePerson inside an OperationContextScope
' that attaches X-username and X-password HTTP headers. A result status of "00" counts as success,
' and the personen array is then flattened into a DataTable whose columns are filled by position
' and bound to a form. ServicePointManager settings and WebRequest.DefaultWebProxy are
' process-wide, so each call changes state seen by every later request in the application.
Imports Meso43.Meso43
Imports System
Imports System.Xml.Linq
Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports System.ServiceModel.Security
Imports System.ServiceModel.Channels
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security

''' <summary>
''' Holds no fields; every function works only on locals, the global settings object
''' g_mesoeinstellungen and the global form instances it writes into.
''' </summary>
Public Class mesodaten

    ''' <summary>
    ''' Accepts the server certificate only when SslPolicyErrors reports no problem, so a name
    ''' mismatch, an unavailable certificate or a chain error fails the TLS handshake. Callers
    ''' assign it first and then overwrite it with AcceptValidCertificates, which applies the same
    ''' rule.
    ''' </summary>
    Private Shared Function customCertValidation(ByVal sender As Object, ByVal cert As X509Certificate, ByVal chain As X509Chain, ByVal errors As SslPolicyErrors) As Boolean
        Return errors = SslPolicyErrors.None
    End Function

        ''' <summary>
        ''' Same rule as customCertValidation: the connection proceeds only when errors equals None.
        ''' Because every caller assigns this delegate last, it is the callback left installed.
        ''' Being an instance method, the delegate keeps this mesodaten object referenced from
        ''' ServicePointManager until the next assignment.
        ''' </summary>
        Function AcceptValidCertificates(
  ByVal sender As Object,
  ByVal certification As System.Security.Cryptography.X509Certificates.X509Certificate,
  ByVal chain As System.Security.Cryptography.X509Certificates.X509Chain,
  ByVal sslPolicyErrors As System.Net.Security.SslPolicyErrors
) As Boolean
        Return sslPolicyErrors = System.Net.Security.SslPolicyErrors.None
    End Function


        ''' <summary>
        ''' Runs the same TLS, certificate and proxy setup as the search functions, then returns
        ''' True when status_view.ergebnisstatus is "00" and False otherwise. With no declared
        ''' return type the result is an Object holding a Boolean; if ERR_Modul runs, the result
        ''' stays Nothing.
        ''' </summary>
        Function Test_Meso()
            Dim service As New Meso43.MesoWebService43Client
            Dim mesoproxy As System.Net.WebProxy
            Dim abf_view As New Meso43.suchprofilPerson ' Prof
            Dim status_view As New Meso43.suchergebnisPerson 'Erg


            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            ' From here on any runtime error, including an exception from the web-service client,
            ' jumps to ERR_Modul.
            On Error GoTo ERR_Modul

            ' ZertifikatProble lösen
            System.Net.ServicePointManager.SecurityProtocol = (System.Net.SecurityProtocolType.Tls12)

            ' ServerCertificateValidationCallback is a single process-wide slot, so the assignment
            ' below replaces this one. It affects every HTTPS connection made through
            ' ServicePointManager in the process, not only this client.
            System.Net.ServicePointManager.ServerCertificateValidationCallback =
           New System.Net.Security.RemoteCertificateValidationCallback(AddressOf customCertValidation)

            System.Net.ServicePointManager.ServerCertificateValidationCallback =
    New System.Net.Security.RemoteCertificateValidationCallback(AddressOf AcceptValidCertificates)

            ' ChainTrust governs WCF's own validation of the service certificate held in
            ' ClientCredentials; the HTTPS handshake is judged by the callback installed above.
            service.ClientCredentials.ServiceCertificate.Authentication.CertificateValidationMode =
                             X509CertificateValidationMode.ChainTrust

            On Error GoTo ERR_Modul
            ' 1 - Proxy eingestellt
            If g_mesoeinstellungen.mesoproxy <> "" Then
                ' Builds the proxy address as "host:port" from the two settings, for example host
                ' "proxy" and port "8080" give "proxy:8080". The True argument bypasses the proxy
                ' for local addresses.
                mesoproxy = New System.Net.WebProxy(g_mesoeinstellungen.mesoproxy & ":" & g_mesoeinstellungen.mesoport, True)
            End If


            ' mandant is set on the profile; in this function the profile is not passed to any
            ' call.
            abf_view.mandant = g_mesoeinstellungen.mesomandant


            ' "00" is the success status throughout the file; any other value, including Nothing,
            ' gives False.
            If status_view.ergebnisstatus = "00" Then
                Test_Meso = True
            Else
                Test_Meso = False
            End If

            Exit Function

' Shows the error text and leaves; the function's return value remains at its default of Nothing.
ERR_Modul:
            MsgBox(Err.Description)
            Exit Function

        End Function

    ''' <summary>
    ''' Searches persons by place, street, house number, names, birth date and optionally an ID.
    ''' Hits go into a 17-column table bound to frm_person_suche.grid1 when zielform is 1 and to
    ''' frm_Person_zuordnen.GridMeso otherwise. Returns True after a "00" result; for any other
    ''' status it binds the empty table, shows the service text and returns False.
    ''' </summary>
    Function SuchePersonen(suort As String, sustrasse As String, suname As String, suvname As String, sugebdat As String, suhsnr As String, zielform As Integer, ewonr As String)

        Dim mesoproxy As System.Net.WebProxy
        Dim service As New Meso43.MesoWebService43Client
        Dim abf_view As New Meso43.suchprofilPerson
        Dim status_view As New Meso43.suchergebnisPerson
        Dim rowx As Meso43.person


        Dim result As System.Data.DataTable

        Dim row As System.Data.DataRow
        ' Suche nach Ewonr 

        Dim ewosuche(0) As String

        Dim status As String

        ' Breadcrumb naming the step in progress. ERR_Modul appends it to the message, so a
        ' failure while reading a birth place shows "Fehler: geburtsort" and a failed service call
        ' shows "Fehler: Vor Abfrage MESO".
        Dim texterg As String
        result = New System.Data.DataTable("Daten")

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        On Error GoTo ERR_Modul
        ' ZertifikatProble lösen
        System.Net.ServicePointManager.SecurityProtocol = (System.Net.SecurityProtocolType.Tls12)
        System.Net.ServicePointManager.ServerCertificateValidationCallback =
     New System.Net.Security.RemoteCertificateValidationCallback(AddressOf customCertValidation)
        System.Net.ServicePointManager.ServerCertificateValidationCallback =
      New System.Net.Security.RemoteCertificateValidationCallback(AddressOf AcceptValidCertificates)

        service.ClientCredentials.ServiceCertificate.Authentication.CertificateValidationMode =
   X509CertificateValidationMode.ChainTrust

        On Error GoTo ERR_Modul

        ' 1 - Proxy eingestellt
        If g_mesoeinstellungen.mesoproxy <> "" Then
            mesoproxy = New System.Net.WebProxy(g_mesoeinstellungen.mesoproxy & ":" & g_mesoeinstellungen.mesoport, True)
            ' DefaultWebProxy is global; nothing resets it when mesoproxy is empty, so a proxy set
            ' by an earlier call stays in effect.
            System.Net.WebRequest.DefaultWebProxy = mesoproxy
        End If


        ' The name, street, place and all-addresses matching options come from the shared
        ' settings, so every search of this kind uses the same server-side matching rules.
        abf_view.alleNamen = g_mesoeinstellungen.mesoalleNamen
        abf_view.alleVornamen = g_mesoeinstellungen.mesoalleVorNamen
        abf_view.alleWohnungenInnerhalb = g_mesoeinstellungen.mesoalleWHG
        abf_view.likeName = g_mesoeinstellungen.mesolikeNamen
        abf_view.likeOrt = g_mesoeinstellungen.mesolikeOrt
        abf_view.likeStrasse = g_mesoeinstellungen.mesolikeStrassen
        abf_view.likeVornamen = g_mesoeinstellungen.mesolikeVorNamen

        ' The reason fields are filled only when meso_suchgrund is set; otherwise they keep the
        ' profile's defaults.
        If g_mesoeinstellungen.meso_suchgrund = True Then
            abf_view.verfahrensnutzer = g_mesoeinstellungen.meso_verfahrensnutzer
            abf_view.aktenzeichen = g_mesoeinstellungen.meso_aktenzeichen
            abf_view.grundDerAnfrage = g_mesoeinstellungen.meso_abfragegrund
        End If


        ' Ort und Hausnummer sind nicht Optional Dh sie müssen befüllt werden 
        abf_view.mandant = g_mesoeinstellungen.mesomandant

        ' An empty house number becomes -1, the same value datenabgleich marks as meaning all.
        ' Otherwise Val takes the leading digits, so "12a" gives 12 and a value without leading
        ' digits gives 0.
        If nns(suhsnr) <> "" Then
            abf_view.hausnummer = Val(suhsnr)
        Else
            abf_view.hausnummer = -1
        End If


        ' Place and surname are always assigned, even when empty. Street, first names and birth
        ' date are set only when non-empty, so empty inputs leave those profile fields unset.
        abf_view.ort = suort
        If sustrasse <> "" Then
            abf_view.strasse = sustrasse

        End If
        ' Only a Nothing ewonr is skipped; an empty string still produces a one-element eoms array
        ' holding "".
        If Not IsNothing(ewonr) Then
            ewosuche(0) = ewonr
            abf_view.eoms = ewosuche
        End If
        abf_view.name = suname
        If suvname <> "" Then
            abf_view.vornamen = suvname
        End If
        If sugebdat <> "" Then
            abf_view.geburtsdatum = sugebdat
        End If

        texterg = "Vor Abfrage MESO"

        ' The scope makes OperationContext.Current refer to the client's channel, so the header
        ' property set below travels with the abfragePerson call. The call must stay inside this
        ' block. Here the block also covers the table building and grid binding down to the end of
        ' the work.
        Using (New OperationContextScope(service.InnerChannel))

            Dim requestMessage As New HttpRequestMessageProperty()
            ' The two header values are sent exactly as stored in mesonutzer64 and mesopwd64, with
            ' no conversion here.
            requestMessage.Headers.Add("X-username", g_mesoeinstellungen.mesonutzer64)
            requestMessage.Headers.Add("X-password", g_mesoeinstellungen.mesopwd64)

            ' Registering the property under HttpRequestMessageProperty.Name makes the HTTP
            ' transport add these headers to the outgoing request.
            OperationContext.Current.OutgoingMessageProperties(HttpRequestMessageProperty.Name) = requestMessage


        ' A synchronous call. A service fault or transport error raises an exception that lands in
        ' ERR_Modul while texterg still reads "Vor Abfrage MESO".
        status_view = service.abfragePerson(abf_view)


            texterg = "Abfrage wurde geschickt mit:" & status_view.ergebnistext

            ' Rows are filled by column index, not by name. The order fixes the mapping: 0 EWO-ID,
            ' 1 Name, 2 Vorname, 3 Geb-Datum, 4 Strasse, 5 HsNr, 6 PLZ, 7 Ort, 8 Namenszusatz, 9
            ' GebName, 10 Geschlecht, 11 Strschl, 12 Kennz, 13 GebOrt, 14 Strschl-2, 15 akt.Whg,
            ' 16 SperrVerm. Inserting a column shifts every later index.
            result.Columns.Add("EWO-ID", GetType(String))
        result.Columns.Add("Name", GetType(String))
        result.Columns.Add("Vorname", GetType(String))
        result.Columns.Add("Geb-Datum", GetType(String))
        result.Columns.Add("Strasse", GetType(String))
        result.Columns.Add("HsNr", GetType(String))
        result.Columns.Add("PLZ", GetType(String))
        result.Columns.Add("Ort", GetType(String))
        result.Columns.Add("Namenszusatz", GetType(String))
        result.Columns.Add("GebName", GetType(String))
        result.Columns.Add("Geschlecht", GetType(String))
        result.Columns.Add("Strschl", GetType(String))
        result.Columns.Add("Kennz", GetType(String))
        result.Columns.Add("GebOrt", GetType(String))
        result.Columns.Add("Strschl-2", GetType(String))
        result.Columns.Add("akt.Whg", GetType(String))
        result.Columns.Add("SperrVerm", GetType(String))

        Dim anzz As Integer
        Dim anzw As Integer

        ' The service text and status code go to g_Datenabfrage before the success check, so they
        ' hold the outcome of the last search whether it succeeded or not.
        g_Datenabfrage.fehlertxt = status_view.ergebnistext
        g_Datenabfrage.fehlercode = status_view.ergebnisstatus

        If status_view.ergebnisstatus = "00" Then

            ' This suffix is appended to the status text. With no personen array it stays "
            ' Anzahl Treffer: 0"; with three hits it becomes " Anzahl Treffer:3".
            status = "  Anzahl Treffer: 0"
            If Not IsNothing(status_view.personen) Then
                    status = " Anzahl Treffer:" & status_view.personen.Length

                    texterg = "Vor Array schreiben"

                ' One row per returned person. Any field that is absent leaves its cell as DBNull.
                For Each rowx In status_view.personen

                    row = result.NewRow()
                    ' Eingesetzt
                    texterg = "eom"
                    If Not IsNothing(rowx.eom) Then
                        row(0) = nns(rowx.eom)
                    End If
                    If Not IsNothing(rowx.name) Then
                        texterg = "name"
                        If Not IsNothing(rowx.name.name1) Then
                            ' Name-like text passes through nnz and then test_zeichen, while IDs,
                            ' codes and dates pass only through nns. SuchePersonEwonr uses nns
                            ' alone for the same columns.
                            row(1) = test_zeichen(nnz(rowx.name.name1)) ' Name
                        End If
                        texterg = "namenszusatz"
                        If Not IsNothing(rowx.name.namenszusatz) Then
                            row(8) = test_zeichen(nnz(rowx.name.namenszusatz)) 'namenzusatz
                        End If
                    End If
                    '
                    texterg = "rufnamen"
                    If Not IsNothing(rowx.vornamen) Then
                        ' Column 2 is filled from vornamen here; SuchePersonEwonr fills the same
                        ' column from rufnamen.
                        row(2) = test_zeichen(nnz(rowx.vornamen)) 'Vorname 

                    End If
                    texterg = "geschlecht"

                    If Not IsNothing(rowx.geschlecht) Then
                        row(10) = nns(rowx.geschlecht) 'Nun auch Kennzeichen M-W-X U

                    End If
                    texterg = "status"
                    If Not IsNothing(rowx.status) Then
                        row(12) = nns(rowx.status)

                    End If

                    If Not IsNothing(rowx.geburtsdaten) Then

                        texterg = "geburtsdatum"
                        If Not IsNothing(rowx.geburtsdaten.geburtsdatum) Then
                            row(3) = nns(rowx.geburtsdaten.geburtsdatum) 'Geb-datum

                        End If
                        texterg = "geburtsort"
                        If Not IsNothing(rowx.geburtsdaten.geburtsort) Then
                            row(13) = test_zeichen(nnz(rowx.geburtsdaten.geburtsort))
                        End If

                    End If
                    texterg = "geburtsname"
                    If Not IsNothing(rowx.geburtsname) Then ' Wenn nicht leer
                        If Not IsNothing(rowx.geburtsname.name1) Then
                            row(9) = test_zeichen(nnz(rowx.geburtsname.name1)) 'GebName
                        End If
                    End If
                    ' A person without a wohnungen array keeps the address columns empty.
                    If IsNothing(rowx.wohnungen) Then anzw = 0 Else anzw = rowx.wohnungen.Length
                    ' Only the address entry flagged aktuell is copied. The Exit For below stops
                    ' at the first such entry, so a person gets at most one address. If no entry
                    ' is current, the address columns stay empty.
                    If anzw > 0 Then

                        For anzz = 0 To anzw - 1
                            '
                            If rowx.wohnungen(anzz).aktuell = True Then
                                ' Aktuell gefunden Daten in die Erste Ausgabe 
                                If Not IsNothing(rowx.wohnungen(anzz)) Then
                                    If Not IsNothing(rowx.wohnungen(anzz).adresse) Then


                                        texterg = "strasse.name"
                                        ' Street name and key are read only when the street object
                                        ' exists; each field is guarded separately because either
                                        ' may be absent.
                                        If Not IsNothing(rowx.wohnungen(anzz).adresse.strasse) AndAlso Not IsNothing(rowx.wohnungen(anzz).adresse.strasse.name) Then
                                            row(4) = test_zeichen(nnz(rowx.wohnungen(anzz).adresse.strasse.name))
                                        End If

                                        texterg = "strasse.schluessel"
                                        If Not IsNothing(rowx.wohnungen(anzz).adresse.strasse) AndAlso Not IsNothing(rowx.wohnungen(anzz).adresse.strasse.extSchluessel) Then

                                            ' Strschl takes the street's extSchluessel, while
                                            ' Strschl-2 below takes its schluessel.
                                            row(11) = nns(rowx.wohnungen(anzz).adresse.strasse.extSchluessel)
                                        End If

                                        If Not IsNothing(rowx.wohnungen(anzz).adresse.strasse) AndAlso Not IsNothing(rowx.wohnungen(anzz).adresse.strasse.schluessel) Then

                                            row(14) = nns(rowx.wohnungen(anzz).adresse.strasse.schluessel.ToString)
                                        End If

                                        ' Records which entry was current as zero-based index and
                                        ' count. If the current address is the third of four
                                        ' entries, the cell shows "2/4".
                                        row(15) = anzz.ToString & "/" & anzw.ToString

                                        texterg = "SperrVerm"
                                        If Not IsNothing(rowx.wohnungen(anzz).sperrvermerk) Then
                                            row(16) = nns(rowx.wohnungen(anzz).sperrvermerk.ToString)
                                        End If

                                        texterg = "hausnummer"
                                        If Not IsNothing(rowx.wohnungen(anzz).adresse.hausnummer) Then
                                            ' The numeric house number and its alpha suffix are
                                            ' joined without a separator, so 12 with "a" becomes
                                            ' "12a".
                                            row(5) = nns(rowx.wohnungen(anzz).adresse.hausnummer.ToString & rowx.wohnungen(anzz).adresse.alpha)
                                        End If

                                        texterg = "postleitzahl"

                                        If Not IsNothing(rowx.wohnungen(anzz).adresse.postleitzahl) Then
                                            row(6) = nns(rowx.wohnungen(anzz).adresse.postleitzahl)

                                        End If

                                        texterg = "ort.name"
                                        If Not IsNothing(rowx.wohnungen(anzz).adresse.ort) Then
                                            If Not IsNothing(rowx.wohnungen(anzz).adresse.ort.name) Then
                                                row(7) = test_zeichen(nnz(rowx.wohnungen(anzz).adresse.ort.name))
                                            End If
                                        End If

                                    End If


                                End If
                                Exit For ' Abbrechen 
                            End If


                        Next

                    End If  ' Anz>0
                    texterg = "Vor Add(row)"
                    ' The row is added even when every field was absent, so each returned person
                    ' produces exactly one row.
                    result.Rows.Add(row)
                Next
                End If

            Else

            ' Non-"00" branch. It binds the table, which has its columns but no rows, to the
            ' target grid and shows the service text without a hit count. Exit Function inside
            ' Using still disposes the scope.
            If zielform = 1 Then
                texterg = "zielform=1"
                frm_person_suche.grid1.DataSource = result
                frm_person_suche.txt_status.Text = status_view.ergebnistext

            Else
                texterg = "zielform<>1"
                frm_Person_zuordnen.GridMeso.DataSource = result
                frm_Person_zuordnen.txt_status.Text = status_view.ergebnistext

            End If


            ' The function has no declared type, so this False, like the True below, is returned
            ' as an Object.
            SuchePersonen = False
                Exit Function
            End If


        ' Success path. It binds the filled table and shows the service text followed by the
        ' hit-count suffix built above.
        If zielform = 1 Then
            texterg = "2 zielform=1"
            frm_person_suche.grid1.DataSource = result
            frm_person_suche.txt_status.Text = status_view.ergebnistext & status

        Else
            texterg = "2 zielform<>1"
            frm_Person_zuordnen.GridMeso.DataSource = result
            frm_Person_zuordnen.txt_status.Text = status_view.ergebnistext & status

        End If
            texterg = "Kein Fehler"
        End Using
        SuchePersonen = True
        Exit Function


' On error the message combines the runtime error text with the texterg breadcrumb, and the
' function returns Nothing.
ERR_Modul:
        MsgBox(Err.Description & "   Fehler: " & texterg)

        Exit Function

    End Function

    ''' <summary>
    ''' Looks up one resident ID and binds the hits like SuchePersonen, with the username and
    ''' password headers.
    ''' </summary>
    Function SuchePersonEwonr(ewonr As String, zielform As Integer)
        Dim mesoproxy As System.Net.WebProxy
        Dim service As New Meso43.MesoWebService43Client
        Dim abf_view As New Meso43.suchprofilPerson
        Dim status_view As New Meso43.suchergebnisPerson
        Dim rowx As Meso43.person

        Dim result As System.Data.DataTable

        Dim row As System.Data.DataRow
        Dim ewosuche(0) As String

        result = New System.Data.DataTable("Daten")

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        On Error GoTo ERR_Modul


        ' ZertifikatProble lösen
        System.Net.ServicePointManager.SecurityProtocol = (System.Net.SecurityProtocolType.Tls12)
        System.Net.ServicePointManager.ServerCertificateValidationCallback =
        New System.Net.Security.RemoteCertificateValidationCallback(AddressOf customCertValidation)
        System.Net.ServicePointManager.ServerCertificateValidationCallback =
    New System.Net.Security.RemoteCertificateValidationCallback(AddressOf AcceptValidCertificates)

        service.ClientCredentials.ServiceCertificate.Authentication.CertificateValidationMode =
       X509CertificateValidationMode.ChainTrust

        On Error GoTo ERR_Modul

        ' The single ID becomes the one-element eoms array, which is the only search criterion
        ' besides mandant.
        ewosuche(0) = ewonr

        ' 1 - Proxy eingestellt
        If g_mesoeinstellungen.mesoproxy <> "" Then
            mesoproxy = New System.Net.WebProxy(g_mesoeinstellungen.mesoproxy & ":" & g_mesoeinstellungen.mesoport, True)
            System.Net.WebRequest.DefaultWebProxy = mesoproxy
        End If


        ' Unlike SuchePersonen, no matching flags, names, place or house number are set, so the
        ' query relies on the ID alone.
        abf_view.eoms = ewosuche


        ' Ort und Hausnummer sind nicht Optional Dh sie müssen befüllt werden 
        abf_view.mandant = g_mesoeinstellungen.mesomandant
        If g_mesoeinstellungen.meso_suchgrund = True Then
            abf_view.verfahrensnutzer = g_mesoeinstellungen.meso_verfahrensnutzer
            ' When a reason is required, the file number and the reason text are fixed literals
            ' here, not the configured meso_aktenzeichen and meso_abfragegrund.
            abf_view.aktenzeichen = "123"
            abf_view.grundDerAnfrage = "EWONR suchen"
        End If
        ' The scope ends right after the call; the response is processed outside it because only
        ' the request needed the headers.
        Using scope As New OperationContextScope(service.InnerChannel)
            Dim requestMessage As New HttpRequestMessageProperty()
            requestMessage.Headers.Add("X-username", g_mesoeinstellungen.mesonutzer64)
            requestMessage.Headers.Add("X-password", g_mesoeinstellungen.mesopwd64)
            OperationContext.Current.OutgoingMessageProperties(HttpRequestMessageProperty.Name) = requestMessage
            status_view = service.abfragePerson(abf_view)
        End Using


        ' Only columns 0 to 13 exist here; Strschl-2, akt.Whg and SperrVerm from SuchePersonen are
        ' absent, and the indexes used below stop at 13.
        result.Columns.Add("EWO-ID", GetType(String))
        result.Columns.Add("Name", GetType(String))
        result.Columns.Add("Vorname", GetType(String))
        result.Columns.Add("Geb-Datum", GetType(String))
        result.Columns.Add("Strasse", GetType(String))
        result.Columns.Add("HsNr", GetType(String))
        result.Columns.Add("PLZ", GetType(String))
        result.Columns.Add("Ort", GetType(String))
        result.Columns.Add("Namenszusatz", GetType(String))
        result.Columns.Add("GebName", GetType(String))
        result.Columns.Add("Geschlecht", GetType(String))
        result.Columns.Add("Strschl", GetType(String))
        result.Columns.Add("Kennz", GetType(String))
        result.Columns.Add("GebOrt", GetType(String))


        If status_view.ergebnisstatus = "00" Then


            If Not IsNothing(status_view.personen) Then
                ' The status text is written before the rows are built. With two hits it reads the
                ' service text followed by " ' Anzahl Treffer:2", including the apostrophe.
                If zielform = 1 Then
                    frm_person_suche.txt_status.Text = status_view.ergebnistext & " ' Anzahl Treffer:" & status_view.personen.Length

                Else
                    frm_Person_zuordnen.txt_status.Text = status_view.ergebnistext & " ' Anzahl Treffer:" & status_view.personen.Length
                End If

                ' Each person becomes one row; text fields go through nns only.
                For Each rowx In status_view.personen

                    row = result.NewRow()
                    ' Eingesetzt
                    If Not IsNothing(rowx.eom) Then
                        row(0) = nns(rowx.eom)
                    End If
                    If Not IsNothing(rowx.name) Then
                        If Not IsNothing(rowx.name.name1) Then
                            row(1) = nns(rowx.name.name1) ' Name
                        End If
                        If Not IsNothing(rowx.name.namenszusatz) Then
                            row(8) = nns(rowx.name.namenszusatz) 'namenzusatz
                        End If
                    End If
                    '
                    If Not IsNothing(rowx.rufnamen) Then
                        row(2) = nns(rowx.rufnamen) 'Vorname 

                    End If
                    If Not IsNothing(rowx.geschlecht) Then
                        row(10) = nns(rowx.geschlecht) 'Nun auch Kennzeichen M-W-X U

                    End If
                    If Not IsNothing(rowx.status) Then
                        row(12) = nns(rowx.status)

                    End If


                    If Not IsNothing(rowx.geburtsdaten) Then
                        If Not IsNothing(rowx.geburtsdaten.geburtsdatum) Then
                            row(3) = nns(rowx.geburtsdaten.geburtsdatum) 'Geb-datum

                        End If
                        If Not IsNothing(rowx.geburtsdaten.geburtsort) Then
                            row(13) = nns(rowx.geburtsdaten.geburtsort)
                        End If

                    End If
                    If Not IsNothing(rowx.geburtsname) Then ' Wenn nicht leer
                        If Not IsNothing(rowx.geburtsname.name1) Then
                            row(9) = nns(rowx.geburtsname.name1) 'GebName
                        End If
                    End If

                    ' Always takes the first address entry, current or not. A person without
                    ' one keeps the address columns empty.
                    If Not IsNothing(rowx.wohnungen) AndAlso rowx.wohnungen.Length > 0 AndAlso Not IsNothing(rowx.wohnungen(0)) Then
                        ' Each nesting level guards the next property, so a missing address,
                        ' street or place leaves just those cells empty.
                        If Not IsNothing(rowx.wohnungen(0).adresse) Then
                            If Not IsNothing(rowx.wohnungen(0).adresse.strasse) Then
                                If Not IsNothing(rowx.wohnungen(0).adresse.strasse.name) Then
                                    row(4) = nns(rowx.wohnungen(0).adresse.strasse.name)
                                End If
                                If Not IsNothing(rowx.wohnungen(0).adresse.strasse.extSchluessel) Then

                                    row(11) = nns(rowx.wohnungen(0).adresse.strasse.extSchluessel)
                                End If
                            End If
                            '
                            If Not IsNothing(rowx.wohnungen(0).adresse.hausnummer) Then
                                ' House number and alpha suffix are joined as in SuchePersonen,
                                ' for example 7 and "b" give "7b".
                                row(5) = nns(rowx.wohnungen(0).adresse.hausnummer.ToString & rowx.wohnungen(0).adresse.alpha)
                            End If

                            If Not IsNothing(rowx.wohnungen(0).adresse.postleitzahl) Then
                                row(6) = nns(rowx.wohnungen(0).adresse.postleitzahl)

                            End If


                            If Not IsNothing(rowx.wohnungen(0).adresse.ort) Then
                                If Not IsNothing(rowx.wohnungen(0).adresse.ort.name) Then
                                    row(7) = nns(rowx.wohnungen(0).adresse.ort.name)
                                End If
                            End If

                        End If  '   IsNothing(rowx.wohnungen(0) 


                    End If


                    ' The row is added whether or not any address data was found.
                    result.Rows.Add(row)
                Next
            End If

        Else


            ' Non-"00" branch. It binds the empty table, shows the service text and returns False.
            If zielform = 1 Then
                frm_person_suche.grid1.DataSource = result
                frm_person_suche.txt_status.Text = status_view.ergebnistext

            Else
                frm_Person_zuordnen.GridMeso.DataSource = result
                frm_Person_zuordnen.txt_status.Text = status_view.ergebnistext

            End If


            SuchePersonEwonr = False
            Exit Function
        End If


        ' On success only the grid is bound here. If personen was Nothing, the status text set
        ' earlier was never written and the grid shows no rows.
        If zielform = 1 Then
            frm_person_suche.grid1.DataSource = result
        Else
            frm_Person_zuordnen.GridMeso.DataSource = result
        End If


        SuchePersonEwonr = True
        Exit Function


ERR_Modul:
        MsgBox(Err.Description)
        Exit Function

    End Function

    ''' <summary>
    ''' Lists every address entry of the persons matching one ID, one row each, with move-in and
    ''' move-out dates, current or old status and the blocking note. The table is bound only to
    ''' frm_person_suche.Grid_Adresse. A non-"00" status returns False and leaves that grid
    ''' unchanged.
    ''' </summary>
    Function SucheAdressen(ewonr As String, zielform As Integer)
        Dim mesoproxy As System.Net.WebProxy
        Dim service As New Meso43.MesoWebService43Client
        Dim abf_view As New Meso43.suchprofilPerson 'SuchprofilPerson
        Dim status_view As New Meso43.suchergebnisPerson
        Dim rowx As Meso43.person
        Dim result As System.Data.DataTable
        Dim anzw As Integer
        Dim anzz As Integer
        Dim row As System.Data.DataRow
        ' One-element array for the single ID placed in eoms.
        Dim ewosuche(0) As String

        result = New System.Data.DataTable("Daten")

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        On Error GoTo ERR_Modul


        ' ZertifikatProble lösen
        System.Net.ServicePointManager.SecurityProtocol = (System.Net.SecurityProtocolType.Tls12)

        System.Net.ServicePointManager.ServerCertificateValidationCallback =
        New System.Net.Security.RemoteCertificateValidationCallback(AddressOf customCertValidation)

        System.Net.ServicePointManager.ServerCertificateValidationCallback =
    New System.Net.Security.RemoteCertificateValidationCallback(AddressOf AcceptValidCertificates)

        service.ClientCredentials.ServiceCertificate.Authentication.CertificateValidationMode =
       X509CertificateValidationMode.ChainTrust

        On Error GoTo ERR_Modul

        ' 1 - Proxy eingestellt
        If g_mesoeinstellungen.mesoproxy <> "" Then
            mesoproxy = New System.Net.WebProxy(g_mesoeinstellungen.mesoproxy & ":" & g_mesoeinstellungen.mesoport, True)
            System.Net.WebRequest.DefaultWebProxy = mesoproxy
        End If


        ewosuche(0) = ewonr

        abf_view.eoms = ewosuche

        ' mandant and the shared matching options are set as in SuchePersonen, and the house
        ' number is fixed at -1 below.
        abf_view.mandant = g_mesoeinstellungen.mesomandant


        abf_view.alleNamen = g_mesoeinstellungen.mesoalleNamen
        abf_view.alleVornamen = g_mesoeinstellungen.mesoalleVorNamen
        abf_view.alleWohnungenInnerhalb = g_mesoeinstellungen.mesoalleWHG
        abf_view.likeName = g_mesoeinstellungen.mesolikeNamen
        abf_view.likeOrt = g_mesoeinstellungen.mesolikeOrt
        abf_view.likeStrasse = g_mesoeinstellungen.mesolikeStrassen
        abf_view.likeVornamen = g_mesoeinstellungen.mesolikeVorNamen


        ' Ort und Hausnummer sind nicht Optional Dh sie müssen befüllt werden 
        ' Hausnummer ist nicht optional
        abf_view.hausnummer = -1

        If g_mesoeinstellungen.meso_suchgrund = True Then
            abf_view.verfahrensnutzer = g_mesoeinstellungen.meso_verfahrensnutzer
            abf_view.aktenzeichen = g_mesoeinstellungen.meso_aktenzeichen
            abf_view.grundDerAnfrage = g_mesoeinstellungen.meso_abfragegrund
        End If

        ' The response is read and the table is built inside the scope; only the grid binding
        ' happens after it closes.
        Using scope As New OperationContextScope(service.InnerChannel)
            Dim requestMessage As New HttpRequestMessageProperty()
            requestMessage.Headers.Add("X-username", g_mesoeinstellungen.mesonutzer64)
            requestMessage.Headers.Add("X-password", g_mesoeinstellungen.mesopwd64)
            OperationContext.Current.OutgoingMessageProperties(HttpRequestMessageProperty.Name) = requestMessage


            status_view = service.abfragePerson(abf_view)

            '
            ' Tabelle aufbauen
            result.Columns.Add("Index", GetType(String))
            ' Rows are filled by index: 0 Index, 1 Strasse, 2 HsNr, 3 Ort, 4 Einzug, 5 Auszug, 6
            ' Status, 7 SperrVerm.
            result.Columns.Add("Strasse", GetType(String))
            result.Columns.Add("HsNr", GetType(String))
            result.Columns.Add("Ort", GetType(String))
            result.Columns.Add("Einzug", GetType(String))
            result.Columns.Add("Auszug", GetType(String))
            result.Columns.Add("Status", GetType(String))
            result.Columns.Add("SperrVerm", GetType(String))
            '
            If status_view.ergebnisstatus = "00" Then


                If Not IsNothing(status_view.personen) Then

                    For Each rowx In status_view.personen

                        ' A person without address entries contributes no rows. The index restarts
                        ' at 0 for each person, so persons with 2 and 3 entries produce the Index
                        ' values 0, 1, 0, 1, 2.
                        If IsNothing(rowx.wohnungen) Then anzw = 0 Else anzw = rowx.wohnungen.Length
                        If anzw > 0 Then

                            For anzz = 0 To anzw - 1

                                ' A row is created for every array slot. If the slot is Nothing,
                                ' only the Index cell is set and the row is still added.
                                row = result.NewRow()
                                ' Index = Anzahl Rekordnr 
                                row(0) = anzz
                                ' Adressdaten zuerst
                                If Not IsNothing(rowx.wohnungen(anzz)) Then
                                    If Not IsNothing(rowx.wohnungen(anzz).adresse) Then


                                        If Not IsNothing(rowx.wohnungen(anzz).adresse.strasse) AndAlso Not IsNothing(rowx.wohnungen(anzz).adresse.strasse.name) Then
                                            row(1) = nns(rowx.wohnungen(anzz).adresse.strasse.name)
                                        End If
                                        '

                                        If Not IsNothing(rowx.wohnungen(anzz).adresse.hausnummer) Then
                                            row(2) = nns(rowx.wohnungen(anzz).adresse.hausnummer.ToString & rowx.wohnungen(anzz).adresse.alpha)

                                        End If

                                        If Not IsNothing(rowx.wohnungen(anzz).adresse.ort) Then
                                            If Not IsNothing(rowx.wohnungen(anzz).adresse.ort.name) Then
                                                row(3) = nns(rowx.wohnungen(anzz).adresse.ort.name)
                                            End If
                                        End If

                                    End If
                                    ' Move-in and move-out dates are copied even when the adresse
                                    ' object is missing, because they live on the entry itself.
                                    row(4) = nns(rowx.wohnungen(anzz).einzugsdatum)
                                    row(5) = nns(rowx.wohnungen(anzz).auszugsdatum)

                                    ' The aktuell flag decides the label: True gives "aktuell" and
                                    ' anything else gives "alt".
                                    If nns(rowx.wohnungen(anzz).aktuell) = True Then
                                        row(6) = "aktuell"
                                    Else
                                        row(6) = "alt"
                                    End If
                                    ' Sperrvermerk
                                    row(7) = nns(rowx.wohnungen(anzz).sperrvermerk.ToString)
                                End If
                                ' Added inside the inner loop, so the row count equals the total
                                ' number of address slots over all persons.
                                result.Rows.Add(row)

                            Next

                        End If  ' Anz>0

                    Next

                End If

            Else
                ' On a non-"00" status the function returns False without binding, so Grid_Adresse
                ' keeps whatever it showed before.
                SucheAdressen = False

                Exit Function
            End If


        End Using
        ' Binds the table only after a "00" result; if no person had addresses, the grid shows the
        ' columns with no rows.
        frm_person_suche.Grid_Adresse.DataSource = result


        SucheAdressen = True
        Exit Function


ERR_Modul:
        MsgBox(Err.Description)

        Exit Function

    End Function

    ''' <summary>
    ''' Matches one record against the register and returns the ID of the first hit as a string. It
    ''' returns "0" when there is no hit, when the hit has no ID or when the status is not "00". It
    ''' returns "-100" when an error occurs. Which place and street criteria are sent depends on
    ''' options read from frm_Daten_abgleich.
    ''' </summary>
    Function datenabgleich(aname As String, vname As String, strname As String, ortname As String, gebdatum As String) As String
        Dim mesoproxy As System.Net.WebProxy
        Dim service As New Meso43.MesoWebService43Client
        Dim abf_view As New Meso43.suchprofilPerson
        Dim status_view As New Meso43.suchergebnisPerson

        On Error GoTo ERR_Modul


        ' ZertifikatProble lösen
        System.Net.ServicePointManager.SecurityProtocol = (System.Net.SecurityProtocolType.Tls12)

        System.Net.ServicePointManager.ServerCertificateValidationCallback =
                     New System.Net.Security.RemoteCertificateValidationCallback(AddressOf customCertValidation)
        System.Net.ServicePointManager.ServerCertificateValidationCallback =
            New System.Net.Security.RemoteCertificateValidationCallback(AddressOf AcceptValidCertificates)

        service.ClientCredentials.ServiceCertificate.Authentication.CertificateValidationMode =
                       X509CertificateValidationMode.ChainTrust
        '
        '
        If g_mesoeinstellungen.mesoproxy <> "" Then
            mesoproxy = New System.Net.WebProxy(g_mesoeinstellungen.mesoproxy & ":" & g_mesoeinstellungen.mesoport, True)
            System.Net.WebRequest.DefaultWebProxy = mesoproxy
        End If

        '
        abf_view.mandant = g_mesoeinstellungen.mesomandant
        ' Fixed options for matching: exact first names, all names off, addresses only within the
        ' search, and -1 for the house number.
        abf_view.alleWohnungenInnerhalb = False
        abf_view.hausnummer = -1 ' Bedeutet alle 
        abf_view.alleNamen = False
        abf_view.alleVornamen = False
        abf_view.geburtsdatum = gebdatum

        '
        ' SuchString bauen Checken üb ähnliche Schreibweise grüner oder gruener
        '
        abf_view.likeName = True
        ' The surname is always sent with likeName set, so spelling variants can match as the
        ' preceding comment describes.
        abf_view.name = aname

        '
        ' Ort üöä suchen auch nicht da nur eine, für die OrtsBenennung. Allerdings gibt es auch Probleme mit 
        ' speziellen ORts und Straßennamen
        '   Lösung Ort und Straße wird so durchsucht.
        ' 
        If frm_Daten_abgleich.opt_ort.Checked = True Then
            ' The place is sent, with fuzzy matching, only when opt_ort is checked; otherwise
            ' likeOrt is False and ort is left unset.
            abf_view.likeOrt = True
            abf_view.ort = ortname
        Else
            abf_view.likeOrt = False

        End If

        ' The street is sent only when opt_strasse is checked, and ktr_alle_strassen decides
        ' whether it is matched fuzzily.
        If frm_Daten_abgleich.opt_strasse.Checked = True Then
            abf_view.strasse = strname
            abf_view.likeStrasse = frm_Daten_abgleich.ktr_alle_strassen.Checked
        End If

        '
        If g_mesoeinstellungen.meso_suchgrund = True Then
            abf_view.verfahrensnutzer = g_mesoeinstellungen.meso_verfahrensnutzer
            abf_view.aktenzeichen = g_mesoeinstellungen.meso_aktenzeichen
            abf_view.grundDerAnfrage = g_mesoeinstellungen.meso_abfragegrund
        End If

        '
        datenabgleich = "0"

        ' hier geht es immer darum Auch im Einzelfall eine Identität Festzustellen.

        Using scope As New OperationContextScope(service.InnerChannel)
            ' The same header handling as the other searches; only the call is inside the scope.
            Dim requestMessage As New HttpRequestMessageProperty()
            requestMessage.Headers.Add("X-username", g_mesoeinstellungen.mesonutzer64)
            requestMessage.Headers.Add("X-password", g_mesoeinstellungen.mesopwd64)
            OperationContext.Current.OutgoingMessageProperties(HttpRequestMessageProperty.Name) = requestMessage


            status_view = service.abfragePerson(abf_view)

        End Using
        ' The service text is shown before the status is checked, and DoEvents lets the form
        ' repaint during a batch of calls.
        frm_Daten_abgleich.txt_status.Text = status_view.ergebnistext
        Application.DoEvents()

        ' verarbeitung
        '
        If status_view.ergebnisstatus = "00" Then

            ' Kein Fehler 
            ' einfach testen ob eintrag 

            If Not IsNothing(status_view.personen) Then
                ' Only the first person is looked at; further hits are ignored. An empty personen
                ' array raises an index error here, which leads to "-100".
                If Not IsNothing(status_view.personen(0).eom) Then
                    datenabgleich = status_view.personen(0).eom
                End If

            End If
        Else


            ' A non-"00" status returns the "0" set before the call, the same value as no hit.
            Exit Function
        End If

        Exit Function

ERR_Modul:
        MsgBox(Err.Description)

        ' "-100" lets callers tell a runtime error apart from a search that found nothing.
        datenabgleich = "-100"
    End Function

End Class
