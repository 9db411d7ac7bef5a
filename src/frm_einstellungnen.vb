' Settings form for a MESO web service connection and a database connection. On load it fills its
' fields from the shared g_mesoeinstellungen and g_dbeinstellungen objects, and its buttons run
' test calls with those settings. Each web-service test sets TLS 1.2 and a certificate-validation
' callback process-wide through ServicePointManager, then creates a Meso43.MesoWebService43Client.
' For the street and person queries it also attaches X-username and X-password HTTP headers inside
' an OperationContextScope before calling. The database test first writes the form's fields back
' into g_dbeinstellungen, then picks a data-access class by the selected database type.
Imports System.Net
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.ServiceModel.Description
Imports System.ServiceModel.Security
Imports System.ServiceModel.Dispatcher
Public Class frm_einstellungnen

    ''' <summary>
    ''' Used as the ServicePointManager callback in the street and person tests. It returns True
    ''' only when the SSL policy check reports no errors, so a name mismatch, chain error or missing
    ''' certificate rejects the connection.
    ''' </summary>
    Public Function AcceptValidCertificates(ByVal sender As Object, ByVal certification As System.Security.Cryptography.X509Certificates.X509Certificate, ByVal chain As System.Security.Cryptography.X509Certificates.X509Chain, ByVal sslPolicyErrors As System.Net.Security.SslPolicyErrors) As Boolean
        Return sslPolicyErrors = System.Net.Security.SslPolicyErrors.None
    End Function




    ''' <summary>
    ''' Same rule as AcceptValidCertificates, but Shared. It stays the active callback only in the
    ''' tenant test and in btn_prop_Click, where nothing replaces it afterwards.
    ''' </summary>
    Private Shared Function customCertValidation(ByVal sender As Object, ByVal cert As X509Certificate,
              ByVal chain As X509Chain, ByVal errors As SslPolicyErrors) As Boolean
        Return errors = SslPolicyErrors.None
    End Function

    ''' <summary>
    ''' Tests the street query for the tenant in txt_ewomandant. On status "00" it loads all street
    ''' names, sorted, into kmb_strassen and reports the count. The service's result text is
    ''' appended to txt_ewo_status in every case.
    ''' </summary>
    Private Sub btn_ewotest_Click(sender As Object, e As EventArgs) Handles btn_ewotest.Click
        g_mesoeinstellungen.mesourl = txt_ewourl.Text

        Dim client As New Meso43.MesoWebService43Client


        Dim index, anzahl As Object

        Cursor.Current = Cursors.WaitCursor

        ' temporär das für MESO verwendete PROTocoll: TLS12
        ' ging davor mit SSL3 ...
        System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12


        ' ServicePointManager settings are process-wide, so they stay in effect for every later
        ' HTTPS request in the application, not just for this client.
        System.Net.ServicePointManager.ServerCertificateValidationCallback = AddressOf Me.customCertValidation
        ' This assignment replaces the one above, so AcceptValidCertificates is the callback in
        ' effect. Both accept a certificate only when there are no SSL policy errors.
        System.Net.ServicePointManager.ServerCertificateValidationCallback = AddressOf AcceptValidCertificates
        client.ClientCredentials.ServiceCertificate.Authentication.CertificateValidationMode = X509CertificateValidationMode.ChainTrust


        ' Proxy nicht verwenden ....

        txt_ewo_status.Text = ""
        ' From here on any runtime error jumps to fehlerabfrage, which restores the cursor and
        ' appends Err.Description. Errors in the setup lines above are not routed to this label.
        On Error GoTo fehlerabfrage

        Dim mesoproxy As WebProxy
        If txt_ewoproxy.Text <> "" Then
            mesoproxy = New WebProxy(txt_ewoproxy.Text & ":" & txt_ewoport.Text, True)
        End If
        ' The headers attach only to calls made on client.InnerChannel while this scope is open,
        ' so abfrageStrassen has to stay inside the Using block.
        Using scope As New OperationContextScope(client.InnerChannel)
            Dim requestMessage As New HttpRequestMessageProperty()
            requestMessage.Headers.Add("X-username", g_mesoeinstellungen.mesonutzer64)
            requestMessage.Headers.Add("X-password", g_mesoeinstellungen.mesopwd64)

            ' Storing the property under HttpRequestMessageProperty.Name is what makes WCF add the
            ' two headers to the outgoing HTTP request.
            OperationContext.Current.OutgoingMessageProperties(HttpRequestMessageProperty.Name) = requestMessage

            Dim erg As Meso43.suchergebnisStrassenGIS41
            Dim suchprofil As New Meso43.suchprofil41
            Dim strassenliste() As String

            Dim ergtxt As Object
            suchprofil.mandant = txt_ewomandant.Text
            erg = client.abfrageStrassen(suchprofil)
            ergtxt = ""
            ' Only status "00" fills the street list. Any other status leaves kmb_strassen
            ' untouched and shows only erg.ergebnistext.
            If erg.ergebnisstatus = "00" Then
                Dim liste As Meso43.strasse
                index = 0
                anzahl = erg.strassen.Length
                ' Example: with 3 streets, ReDim creates slots 0 to 3 and the loop fills 0 to 2.
                ' index ends at 3, so anzahl and the message both say 3, and slot 3 stays Nothing.
                ReDim strassenliste(anzahl)
                For Each liste In erg.strassen
                    strassenliste(index) = liste.name
                    index = index + 1
                Next
                anzahl = index
                ergtxt = "Es wurden " & anzahl & " Strassen für den Mandanten gefunden"

                ' The default comparer sorts Nothing before any string, so the empty slot moves to
                ' index 0, where the IsNothing test below skips it.
                Array.Sort(strassenliste)

                ' The loop runs 0 To anzahl, which is anzahl+1 slots, so it covers every slot
                ' including the empty one. The list is cleared first, so a second click does not
                ' add it again.
                kmb_strassen.Items.Clear()
                For index = 0 To anzahl
                    If IsNothing(strassenliste(index)) = False Then
                        kmb_strassen.Items.Add(strassenliste(index))
                    End If
                Next
            End If
            txt_ewo_status.Text = txt_ewo_status.Text & erg.ergebnistext & vbCrLf & ergtxt
        End Using
        Cursor.Current = Cursors.Default
        ' Without this exit the normal path would fall through into the error label and append an
        ' empty description.
        Exit Sub
fehlerabfrage:
        Cursor.Current = Cursors.Default
        txt_ewo_status.Text = txt_ewo_status.Text & Err.Description
    End Sub


    ''' <summary>
    ''' End stops the whole application, so closing this form also ends the startform that was
    ''' hidden at load.
    ''' </summary>
    Private Sub frm_einstellungnen_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub


    Private Sub frm_einstellungnen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' startform stays hidden while this form is open; the application ends when this form
        ' closes or btn_fzu is pressed.
        startform.Visible = False

        txt_ewonutzer.Text = g_mesoeinstellungen.mesonutzer
        txt_ewoproxy.Text = g_mesoeinstellungen.mesoproxy
        txt_ewoport.Text = g_mesoeinstellungen.mesoport
        txt_ewomandant.Text = g_mesoeinstellungen.mesomandant
        txt_ewourl.Text = g_mesoeinstellungen.mesourl
        txt_ewopwd.Text = g_mesoeinstellungen.mesopwd

        txt_dbnutzer.Text = g_dbeinstellungen.dbuser
        txt_dbpwd.Text = g_dbeinstellungen.dbpwd
        txt_dbip.Text = g_dbeinstellungen.dbserver

        txt_dbport.Text = g_dbeinstellungen.dbport
        txt_dbsid.Text = g_dbeinstellungen.dbdatenbank
        kmb_dbart.Items.Add("MS SQL Server")
        kmb_dbart.Items.Add("Oracle SQL Server")
        ' dbart is 1-based: 1 selects "MS SQL Server" (index 0) and 2 selects "Oracle SQL Server"
        ' (index 1). A value of 0 gives -1, which means no selection.
        kmb_dbart.SelectedIndex = g_dbeinstellungen.dbart - 1
        ' Shows the protocol currently set in ServicePointManager. Once a test button sets TLS
        ' 1.2, that setting stays until the process ends.
        txt_ewo_status.Text = "Protokoll: " & ServicePointManager.SecurityProtocol.ToString
        Version.Text = VersionsDatum

    End Sub

    Private Sub btn_dbtest_Click(sender As Object, e As EventArgs) Handles btn_dbtest.Click

        On Error GoTo gehtderzugriffnichtfehlerbehandlung


        Cursor.Current = Cursors.WaitCursor
        txt_dbstatus.Text = ""

        ' The fields are copied into the shared g_dbeinstellungen before the test and remain there
        ' even if the test fails.
        g_dbeinstellungen.dbdatenbank = txt_dbsid.Text
        g_dbeinstellungen.dbserver = txt_dbip.Text
        g_dbeinstellungen.dbuser = txt_dbnutzer.Text
        g_dbeinstellungen.dbpwd = txt_dbpwd.Text
        ' This reverses the mapping used at load: index 0 is stored as 1 and index 1 as 2. With no
        ' selection (-1), dbart becomes 0.
        g_dbeinstellungen.dbart = kmb_dbart.SelectedIndex + 1
        txt_dbstatus.Text = ""
        ' Index 0 uses Datenzugriff. Any other index, including -1 when nothing is selected, uses
        ' datenzugriff_ora.
        If kmb_dbart.SelectedIndex = 0 Then

            Dim testdb As New Datenzugriff
            ' If test_connection returns False without raising an error, txt_dbstatus stays empty.
            ' Only an error shows a message, via Err.Description.
            If testdb.test_connection = True Then
                txt_dbstatus.Text = "Zugriff erfolgreich"
            End If
        Else

            Dim testdb As New datenzugriff_ora
            If testdb.test_connection = True Then
                txt_dbstatus.Text = "Zugriff erfolgreich"
            End If
        End If

        Cursor.Current = Cursors.Default
        Exit Sub
gehtderzugriffnichtfehlerbehandlung:
        Cursor.Current = Cursors.Default
        txt_dbstatus.Text = Err.Description
    End Sub

    Private Sub btn_fzu_Click(sender As Object, e As EventArgs) Handles btn_fzu.Click
        End
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Lists each tenant returned by abfrageMandanten as a "name -- nummer" line. This call sends
    ''' no X-username or X-password headers and does not change the cursor, and an error replaces
    ''' the status text with Err.Description.
    ''' </summary>
    Private Sub btn_mandant_test_Click(sender As Object, e As EventArgs) Handles btn_mandant_test.Click

        Dim n, anzahl As Object, client As New Meso43.MesoWebService43Client, mand() As Meso43.mandant

        On Error GoTo fehlerabfrage


        ' temporär das für MESO verwendete PROTocoll: TLS12
        ' ging davor mit SSL3 ...
        System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12


        System.Net.ServicePointManager.ServerCertificateValidationCallback = AddressOf Me.customCertValidation
        client.ClientCredentials.ServiceCertificate.Authentication.CertificateValidationMode = X509CertificateValidationMode.ChainTrust

        mand = client.abfrageMandanten()
        anzahl = mand.Length
        txt_ewo_status.Text = "Anzahl Mandanten :" & anzahl.ToString & vbCrLf
        ' With an empty array, anzahl - 1 is -1, so the loop body never runs and only the count 0
        ' is shown.
        For n = 0 To anzahl - 1
            txt_ewo_status.Text = txt_ewo_status.Text & mand(n).name & "  -- " & mand(n).nummer.ToString & vbCrLf
        Next

        Exit Sub
fehlerabfrage:
        txt_ewo_status.Text = Err.Description
    End Sub

    ''' <summary>
    ''' Runs a test person search with the name from Txt_pname and first names from txt_pvname, with
    ''' all like-flags on. It lists each hit's name1 and rufnamen, and vf records the last step
    ''' reached so an error message can say where the call failed.
    ''' </summary>
    Private Sub btn_test_person_Click(sender As Object, e As EventArgs) Handles btn_test_person.Click
        Dim erg As Meso43.suchergebnisPerson, client As New Meso43.MesoWebService43Client, vf As String, mesoperson As Meso43.person

        Dim meso_suchprofil As New Meso43.suchprofilPerson
        erg = New Meso43.suchergebnisPerson
        Dim ergtext As String
        Cursor.Current = Cursors.WaitCursor

        On Error GoTo fehlerabfrage
        ' temporär das für MESO verwendete PROTocoll: TLS12
        ' ging davor mit SSL3 ...
        System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12


        System.Net.ServicePointManager.ServerCertificateValidationCallback = AddressOf Me.customCertValidation
        System.Net.ServicePointManager.ServerCertificateValidationCallback = AddressOf AcceptValidCertificates
        client.ClientCredentials.ServiceCertificate.Authentication.CertificateValidationMode = X509CertificateValidationMode.ChainTrust


        ' Proxy nicht verwenden ....

        On Error GoTo fehlerabfrage
        Dim mesoproxy As WebProxy
        If g_mesoeinstellungen.mesoproxy <> "" Then
            mesoproxy = New WebProxy(g_mesoeinstellungen.mesoproxy & ":" & g_mesoeinstellungen.mesoport, True)
        End If
        ergtext = ""
        ' Suchprofil aufbauen

        meso_suchprofil.alleNamen = False
        meso_suchprofil.alleVornamen = False
        meso_suchprofil.alleWohnungenInnerhalb = False
        meso_suchprofil.likeName = True
        meso_suchprofil.likeOrt = True
        meso_suchprofil.likeStrasse = True
        meso_suchprofil.likeVornamen = True
        meso_suchprofil.mandant = g_mesoeinstellungen.mesomandant
        meso_suchprofil.hausnummer = -1
        meso_suchprofil.name = Txt_pname.Text
        meso_suchprofil.vornamen = txt_pvname.Text

        ' The fixed test values for verfahrensnutzer, aktenzeichen and grundDerAnfrage are sent
        ' only when meso_suchgrund is -1; otherwise these fields stay unset.
        If g_mesoeinstellungen.meso_suchgrund = -1 Then
            meso_suchprofil.verfahrensnutzer = "Benutzer"
            meso_suchprofil.aktenzeichen = "123"
            meso_suchprofil.grundDerAnfrage = "Test"
        End If


        vf = "Vor Abfrage MESO"

        Using scope As New OperationContextScope(client.InnerChannel)

            Dim requestMessage As New HttpRequestMessageProperty()
            requestMessage.Headers.Add("X-username", g_mesoeinstellungen.mesonutzer64)
            requestMessage.Headers.Add("X-password", g_mesoeinstellungen.mesopwd64)

            OperationContext.Current.OutgoingMessageProperties(HttpRequestMessageProperty.Name) = requestMessage

            erg = client.abfragePerson(meso_suchprofil)
            vf = "Abfrage wurde geschickt"

            ' On "00" the text starts as zero hits and is replaced only when personen is not
            ' Nothing. Each person then adds one line, with name1 and rufnamen each added only
            ' when present.
            If erg.ergebnisstatus = "00" Then
                ergtext = "  Anzahl Treffer: 0"

                If IsNothing(erg.personen) = False Then

                    ergtext = " Anzahl Treffer:" & erg.personen.Length.ToString & vbCrLf
                    For Each mesoperson In erg.personen
                        If IsNothing(mesoperson.name) = False Then
                            vf = "name"
                            If IsNothing(mesoperson.name.name1) = False Then
                                ergtext = ergtext + " " + nns(mesoperson.name.name1)
                            End If
                        End If
                        vf = "rufnamen"
                        If IsNothing(mesoperson.rufnamen) = False Then
                            ergtext = ergtext + " " + nns(mesoperson.rufnamen)
                        End If
                        ergtext = ergtext & vbCrLf
                    Next

                End If
            End If
        End Using
        ' This runs for every status. For a status other than "00", ergtext is still empty, so
        ' only the result text and status are shown.
        txt_ewo_status.Text = erg.ergebnistext + " Status: " & erg.ergebnisstatus & vbCrLf & ergtext
        Exit Sub
' Unlike the other handlers, this one reports the error in a message box with vf appended, and it
' does not reset the cursor.
fehlerabfrage:
        MsgBox(Err.Description & "   Fehler: " & vf)
    End Sub

    ''' <summary>
    ''' Shows in a message box one line per public property of Meso43.person, found by reflection.
    ''' The TLS and callback settings are still changed process-wide, although no service call is
    ''' made.
    ''' </summary>
    Private Sub btn_prop_Click(sender As Object, e As EventArgs) Handles btn_prop.Click
        Dim n As Object, anzahl As Integer, client As New Meso43.MesoWebService43Client, erg As String, mesoperson As New Meso43.person

        System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12


        System.Net.ServicePointManager.ServerCertificateValidationCallback = AddressOf Me.customCertValidation
        client.ClientCredentials.ServiceCertificate.Authentication.CertificateValidationMode = X509CertificateValidationMode.ChainTrust


        Dim t As Type = mesoperson.GetType()
        Dim propinfo() As System.Reflection.PropertyInfo
        propinfo = t.GetProperties()
        anzahl = propinfo.Length
        erg = "Eigenschften von Meso.Person    Anzahl:" & anzahl & vbCrLf & vbCrLf
        For n = 0 To propinfo.Length - 1
            erg = erg & propinfo(n).ToString & vbCrLf

        Next
        MsgBox(erg)

    End Sub
End Class
