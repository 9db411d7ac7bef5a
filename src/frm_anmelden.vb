' A Windows form that uses the generated web service client to list tenants (mandanten), streets,
' persons and dwellings, and shows each result as text in txt_meldung. On load it copies search
' defaults from the shared g_mesoeinstellungen into check boxes and text boxes. The save button
' writes those flags back to an ini file and to the same shared object. Each query handler first
' sets TLS 1.2 and the certificate callback for the whole process, then builds a new client.
' Except for the tenant query, it opens an OperationContextScope that adds the _64 user and
' password boxes as X-username and X-password HTTP headers.
Imports System.Net
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security        'required for SslPolicyErrors
Imports Meso43.Meso43

Public Class frm_anmelden

    ''' <summary>
    ''' Certificate callback used by every query handler. The decision depends only on errors;
    ''' sender, cert and chain are ignored.
    ''' </summary>
    Private Shared Function customCertValidation(
            ByVal sender As Object,
            ByVal cert As X509Certificate,
            ByVal chain As X509Chain,
            ByVal errors As SslPolicyErrors) As Boolean

        ' A certificate is accepted only when .NET reports no policy error, so a name mismatch, a
        ' missing certificate or a chain error fails the connection before any request is sent.
        Return errors = SslPolicyErrors.None
    End Function
    ''' <summary>
    ''' Logs, through reflection, the name, type name and value of every property of obj, so a
    ''' request profile can be checked in the log before it is sent.
    ''' </summary>
    Private Sub GetPropertyValues(obj As Object)
        Dim typ As Type = obj.GetType()
        Dim properties = typ.GetProperties()

        For Each prop In properties
            ' Indexed properties need arguments for GetValue, so only parameterless properties are
            ' read and logged.
            If prop.GetIndexParameters().Length = 0 Then
                ' Read accessor
                Dim propname As String = prop.Name
                log.LogMessage("Prop: " & prop.Name)
                log.LogMessage("Prop: " & prop.PropertyType.Name)

                ' The eoms property is the only one whose value is skipped, though its name and
                ' type are still logged.
                If Not propname = "eoms" Then
                    log.LogMessage(prop.GetValue(obj))
                End If
            Else
                ' Do nothing for now
            End If
        Next
    End Sub
    Private Sub frm_anmelden_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Fills the credential and tenant boxes from the shared settings, so the query buttons
        ' work without any typing when the settings are complete.
        txt_user.Text = g_mesoeinstellungen.mesonutzer
        txt_pwd.Text = g_mesoeinstellungen.mesopwd
        txt_user_64.Text = g_mesoeinstellungen.mesonutzer64
        txt_pwd_64.Text = g_mesoeinstellungen.mesopwd64
        txt_mandant.Text = g_mesoeinstellungen.mesomandant

        ' The settings hold each flag as an integer and any nonzero value counts as checked. A
        ' stored -1, which is what the ini save writes for True, therefore checks the box again.
        ktr_alle_whg.Checked = (g_mesoeinstellungen.mesoalleWHG <> 0)
        ktr_allenamen.Checked = (g_mesoeinstellungen.mesoalleNamen <> 0)
        ktr_allevnamen.Checked = (g_mesoeinstellungen.mesoalleVorNamen <> 0)
        ktr_hsnr.Checked = True 'immer True hier manuell
        ktr_like_name.Checked = (g_mesoeinstellungen.mesolikeNamen <> 0)
        ktr_like_strasse.Checked = (g_mesoeinstellungen.mesolikeStrassen <> 0)
        ktr_like_vname.Checked = (g_mesoeinstellungen.mesolikeVorNamen <> 0)
        ktr_likeOrt.Checked = (g_mesoeinstellungen.mesolikeOrt <> 0)

        ' Every _use box starts checked, so by default all flags shown above are copied into the
        ' person profile. Unchecking a _use box leaves that profile field at its default.
        ktr_alle_whg_use.Checked = True
        ktr_alleNamen_use.Checked = True
        ktr_allevnamen_use.Checked = True
        ktr_hsnr_use.Checked = True
        ktr_like_name_use.Checked = True
        ktr_like_strasse_use.Checked = True
        ktr_like_vname_use.Checked = True
        ktr_likeOrt_use.Checked = True
        ' The house number box starts as "-1". Because ktr_hsnr_use is checked, btn_einfach_Click
        ' sends hausnummer -1 unless the user types a number.
        txt_su_hnr.Text = -1
        Version.Text = VersionsDatum
    End Sub
    Private Sub btn_64_Click(sender As System.Object, e As System.EventArgs)
        ' Converts the plain user and password boxes with the base64 helper's DataToBase64 into
        ' the _64 boxes, which are the values every header-sending handler reads.
        Dim s As New base64
        txt_user_64.Text = s.DataToBase64(txt_user.Text)
        txt_pwd_64.Text = s.DataToBase64(txt_pwd.Text)
    End Sub
    Private Sub btn_1_Click(sender As System.Object, e As System.EventArgs) Handles btn_1.Click

        ' ServicePointManager settings apply to the whole process, so each click sets them again
        ' before building the client.
        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
        ServicePointManager.ServerCertificateValidationCallback =
           AddressOf customCertValidation
        ' Clearing the output first means every line shown belongs to this street query.
        txt_meldung.Text = ""
        Try
            'cuno Client erzeugen
            Dim cuno As New Meso43.MesoWebService43Client()

            ' Headers set in OutgoingMessageProperties only apply while the scope is active, so
            ' the request property must be stored and abfrageStrassen called inside this Using
            ' block.
            Using (New OperationContextScope(cuno.InnerChannel))
                Dim requestMessage = New HttpRequestMessageProperty()
                requestMessage.Headers.Add("X-username", txt_user_64.Text)
                requestMessage.Headers.Add("X-password", txt_pwd_64.Text)
                OperationContext.Current.OutgoingMessageProperties(HttpRequestMessageProperty.Name) = requestMessage

                Dim suchprofil As New suchprofil41
                Dim ergebnis_Strasse As suchergebnisStrassenGIS41

                ' CInt throws when the tenant box is not numeric. The Catch block then reports the
                ' error and no request is sent.
                suchprofil.mandant = CInt(txt_mandant.Text)
                '(3) Anfrage  abschicken
                ergebnis_Strasse = cuno.abfrageStrassen(suchprofil)
                ' The first line always shows text, status, time and additional info. The street
                ' list below is only printed when the status equals "00".
                txt_meldung.Text = "Ergebnis[" + ergebnis_Strasse.ergebnistext + "] Status[" + ergebnis_Strasse.ergebnisstatus + "] Zeit[" + ergebnis_Strasse.zeitpunkt + "]  Zusatztext:" + ergebnis_Strasse.zusatzinformationen + vbNewLine
                If ergebnis_Strasse.ergebnisstatus = "00" Then
                    Dim strasse As strasse
                    For Each strasse In ergebnis_Strasse.strassen
                        txt_meldung.Text = txt_meldung.Text + "Strasse: " + strasse.name + vbNewLine
                    Next strasse
                End If
            End Using

        Catch oEx As Exception

            ' Err.Description holds the text of the caught exception, so a conversion error, a
            ' transport error or a fault from the service is appended after any output already
            ' written.
            txt_meldung.Text = txt_meldung.Text + "Fehler: " + Err.Description + vbNewLine
        End Try
    End Sub
    Private Sub btn_einfach_Click(sender As System.Object, e As System.EventArgs) Handles btn_einfach.Click

        ' ewosuche is a one-element array, so only the single value from txt_ewoid is sent as
        ' eoms.
        Dim meldung
        Dim ewosuche(0) As String
        'Verbindung SSL 
        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
        ServicePointManager.ServerCertificateValidationCallback =
           AddressOf customCertValidation
        txt_meldung.Text = ""
        Dim meldung_anzahl As String
        'cuno Client erzeugen
        Try
            Dim cuno As New Meso43.MesoWebService43Client()
            ' Only the encoded user name goes to the log; the password is masked.
            log.LogMessage("X-username " + txt_user_64.Text)
            log.LogMessage("X-password ********")

            ' The headers must be attached inside this scope on cuno's channel, before
            ' abfragePerson is called further down, or the call goes out without them.
            Using (New OperationContextScope(cuno.InnerChannel))
                Dim requestMessage = New HttpRequestMessageProperty()
                requestMessage.Headers.Add("X-username", txt_user_64.Text)
                requestMessage.Headers.Add("X-password", txt_pwd_64.Text)
                OperationContext.Current.OutgoingMessageProperties(HttpRequestMessageProperty.Name) = requestMessage

                Dim Suchpr As New suchprofilPerson
                Dim ergebnisPerson As suchergebnisPerson
                Dim person As person


                ' Each optional field below is assigned only when its _use box is checked. For
                ' example, with ktr_like_name_use unchecked, likeName keeps the profile's default
                ' no matter what ktr_like_name shows.
                Suchpr.mandant = CInt(txt_mandant.Text)
                If ktr_like_name_use.Checked Then
                    Suchpr.likeName = ktr_like_name.Checked
                End If
                If ktr_allevnamen_use.Checked Then
                    Suchpr.alleVornamen = ktr_allevnamen.Checked
                End If
                If ktr_alleNamen_use.Checked Then
                    Suchpr.alleNamen = ktr_allenamen.Checked
                End If
                If ktr_likeOrt_use.Checked Then
                    Suchpr.likeOrt = ktr_likeOrt.Checked
                End If
                If ktr_like_strasse_use.Checked Then
                    Suchpr.likeStrasse = ktr_like_strasse.Checked
                End If
                If ktr_alle_whg_use.Checked Then

                    Suchpr.alleWohnungenInnerhalb = ktr_alle_whg.Checked
                End If
                If ktr_hsnr_use.Checked Then
                    ' CInt of the house number box throws on non-numeric text, which aborts the
                    ' search and reports the error through the Catch block.
                    Suchpr.hausnummer = CInt(txt_su_hnr.Text)
                End If
                If ktr_like_vname_use.Checked Then
                    Suchpr.likeVornamen = ktr_like_vname.Checked
                End If
                If Not IsNothing(txt_verfahrensnutzer.Text) Then Suchpr.verfahrensnutzer = txt_verfahrensnutzer.Text
                If Not IsNothing(txt_akz.Text) Then Suchpr.aktenzeichen = txt_akz.Text
                If Not IsNothing(txt_grund_abfrage.Text) Then Suchpr.grundDerAnfrage = txt_grund_abfrage.Text
                ' Name, first names, street, place and postcode are always copied, even when
                ' empty, unlike the flags above.
                Suchpr.name = txt_su_name.Text
                Suchpr.vornamen = txt_su_vname.Text
                Suchpr.strasse = txt_su_strasse.Text
                If Not IsNothing(txt_ewoid.Text) Then
                    ewosuche(0) = txt_ewoid.Text
                    Suchpr.eoms = ewosuche
                End If

                Suchpr.ort = txt_su_ort.Text
                Suchpr.postleitzahl = txt_su_plz.Text

                ' Logs every property of the finished profile by reflection. The explicit lines
                ' below repeat the key fields in readable form.
                GetPropertyValues(Suchpr)

                log.LogMessage("suchprofil.likeName " + Suchpr.likeName.ToString())
                log.LogMessage("suchprofil.likeVornamen " + Suchpr.likeVornamen.ToString())
                log.LogMessage("suchprofil.alleNamen " + Suchpr.alleNamen.ToString())
                log.LogMessage("suchprofil.likeOrt " + Suchpr.likeOrt.ToString())
                log.LogMessage("suchprofil.likeStrasse " + Suchpr.likeStrasse.ToString())
                log.LogMessage("suchprofil.alleWohnungenInnerhalb " + Suchpr.alleWohnungenInnerhalb.ToString())
                log.LogMessage("suchprofil.likeVornamen  " + Suchpr.likeVornamen.ToString())
                log.LogMessage("suchprofil.mandant " + Suchpr.mandant.ToString())
                log.LogMessage("suchprofil.name " + Suchpr.name)
                log.LogMessage("suchprofil.vornamen " + Suchpr.vornamen)
                log.LogMessage("suchprofil.ort " + Suchpr.ort)
                log.LogMessage("suchprofil.strasse " + Suchpr.strasse)
                log.LogMessage("suchprofil.hausnummer " + Suchpr.hausnummer.ToString())
                log.LogMessage("suchprofil.eoms " + txt_ewoid.Text)

                ' The profile is sent only after all fields and log lines are done. The answer
                ' replaces the output box with its header line.
                ergebnisPerson = cuno.abfragePerson(Suchpr)
                txt_meldung.Text = "Ergebnis[" + ergebnisPerson.ergebnistext + "] Status[" + ergebnisPerson.ergebnisstatus + "] Zeit[" + ergebnisPerson.zeitpunkt + "]  Zusatztext:" + ergebnisPerson.zusatzinformationen + vbNewLine
                log.LogMessage("Abfrage Egebnis: " + txt_meldung.Text)
                ' Anzahl der Treffer ausgeben
                If (ergebnisPerson.ergebnisstatus = "00") Then
                    ' Without a personen array, a "00" status yields the "Keine Personen gefunden"
                    ' line instead of a count.
                    If Not IsNothing(ergebnisPerson.personen) Then ' Test ob Personen vorhaden sind

                        meldung_anzahl = " Anzahl Treffer:" + ergebnisPerson.personen.Length.ToString() + vbNewLine
                        txt_meldung.Text = txt_meldung.Text + meldung_anzahl

                        For Each person In ergebnisPerson.personen

                            ' meldung is rebuilt for each person. Each piece is added only when
                            ' its part of the answer is present, so a person with no name data
                            ' still gets an output line.
                            meldung = ""
                            ' EOMS Nummer ausgeben
                            If Not IsNothing(person.eom) Then
                                meldung = nns(person.eom.ToString()) + "   "
                            End If

                            ' alle Namen anzeigen
                            If Not IsNothing(person.name) Then
                                ' Birth name and first names are only added when person.name is
                                ' present, because their checks sit inside this block.
                                If Not IsNothing(person.name.name1) Then
                                    meldung = meldung + nns(person.name.name1) + "   "
                                End If
                                If Not IsNothing(person.geburtsname) Then
                                    If Not IsNothing(person.geburtsname.name1) Then
                                        meldung = meldung + "geborene " + nns(person.geburtsname.name1) + "  "
                                    End If
                                End If
                                If Not IsNothing(person.vornamen) Then
                                    meldung = meldung + nns(person.vornamen) + "  "
                                End If
                            End If
                            ' Adressen aus äktuellen Wohnung
                            If Not IsNothing(person.wohnungen) AndAlso person.wohnungen.Length > 0 AndAlso Not IsNothing(person.wohnungen(0)) Then
                                meldung = meldung + "  aktuelle: " + person.wohnungen(0).aktuell.ToString() + " Anz WHG: " + person.wohnungen.Length.ToString() + " "

                                If Not IsNothing(person.wohnungen(0).adresse.strasse) Then
                                    If Not IsNothing(person.wohnungen(0).adresse.strasse.name) Then
                                        meldung = meldung + nns(person.wohnungen(0).adresse.strasse.name) + "  "
                                    End If
                                End If
                                If Not IsNothing(person.wohnungen(0).adresse.hausnummer) Then
                                    meldung = meldung + nns(person.wohnungen(0).adresse.hausnummer.ToString() + person.wohnungen(0).adresse.alpha) + "  "
                                End If
                                ' The street object is checked again here, so extSchluessel and
                                ' schluessel are only read when a street is present.
                                If Not IsNothing(person.wohnungen(0).adresse.strasse) AndAlso Not IsNothing(person.wohnungen(0).adresse.strasse.extSchluessel) Then
                                    meldung = meldung + nns(person.wohnungen(0).adresse.strasse.extSchluessel) + "  "
                                End If

                                If Not IsNothing(person.wohnungen(0).adresse.strasse) AndAlso Not IsNothing(person.wohnungen(0).adresse.strasse.schluessel) Then
                                    meldung = meldung + nns(person.wohnungen(0).adresse.strasse.schluessel.ToString()) + "  "
                                End If

                                If Not IsNothing(person.wohnungen(0).adresse.postleitzahl) Then
                                    meldung = meldung + nns(person.wohnungen(0).adresse.postleitzahl) + "  "
                                End If
                                If Not IsNothing(person.wohnungen(0).adresse.ort) Then
                                    If Not IsNothing(person.wohnungen(0).adresse.ort.name) Then
                                        meldung = meldung + nns(person.wohnungen(0).adresse.ort.name)
                                    End If
                                End If

                            End If

                            ' Each person gets one line in the output, even if only empty pieces
                            ' were collected.
                            txt_meldung.Text = txt_meldung.Text + meldung & vbNewLine
                        Next person

                    Else
                        txt_meldung.Text = txt_meldung.Text + vbNewLine + "Keine Personen gefunden"
                    End If

                End If

            End Using
        Catch oEx As Exception

            ' The whole output, including the error, is logged so failed searches can be traced
            ' from the log alone.
            txt_meldung.Text = txt_meldung.Text + "Fehler: " + Err.Description + vbNewLine
            log.LogMessage("Fehlermeldung: " + txt_meldung.Text)
        End Try

    End Sub
    ''' <summary>
    ''' Lists the tenants the service offers. This call uses no OperationContextScope and sends no
    ''' X-username or X-password headers.
    ''' </summary>
    Private Sub btn_anmelden_Click(sender As System.Object, e As System.EventArgs) Handles btn_anmelden.Click
        ' Strucktur zum Speichern/Anzeigen der Mandanten im Feld Mandanten
        Dim cuno As New Meso43.MesoWebService43Client()
        Dim mandanten() As Meso43.mandant
        Dim cnt
        Dim j

        ' Fehler aboffangen
        On Error GoTo err_h

        'Verbindung SSL 
        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
        ServicePointManager.ServerCertificateValidationCallback =
           AddressOf customCertValidation

        ' Sets chain-trust checking for the service certificate on this client, in addition to the
        ' process-wide callback set above.
        cuno.ClientCredentials.ServiceCertificate.Authentication.CertificateValidationMode =
        System.ServiceModel.Security.X509CertificateValidationMode.ChainTrust

        mandanten = cuno.abfrageMandanten()
        cnt = mandanten.Length
        txt_meldung.Text = "Anzahl Mandanten :" + cnt.ToString() + vbNewLine
        ' cnt is the array length, so the loop runs from 0 to cnt - 1. For example, 3 tenants give
        ' j = 0, 1 and 2, and one "name  -- nummer" line each.
        For j = 0 To cnt - 1
            txt_meldung.Text = txt_meldung.Text & mandanten(j).name + "  -- " + mandanten(j).nummer.ToString() + vbNewLine
        Next j
        ' Exit Sub keeps a successful run from falling into the error handler, which would
        ' overwrite the list.
        Exit Sub

err_h:

        ' On error, the whole output is replaced by the error description, including any tenant
        ' lines already written.
        txt_meldung.Text = Err.Description
    End Sub

    Private Sub btn_person_Click(sender As System.Object, e As System.EventArgs)


    End Sub

    Private Sub Label8_Click(sender As System.Object, e As System.EventArgs) Handles Label8.Click

    End Sub

    ''' <summary>
    ''' End stops the whole application at once, not only this form.
    ''' </summary>
    Private Sub btn_ende_Click(sender As System.Object, e As System.EventArgs) Handles btn_ende.Click
        End
    End Sub

    ''' <summary>
    ''' Dwelling search: it sends the same person query, but with a smaller profile, and lists every
    ''' dwelling of every person found instead of just the first one.
    ''' </summary>
    Private Sub btn_whg_Click(sender As System.Object, e As System.EventArgs) Handles btn_whg.Click

        Dim meldung
        Dim ewosuche(0) As String
        'Verbindung SSL 
        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
        ServicePointManager.ServerCertificateValidationCallback =
           AddressOf customCertValidation
        ' Clearing the output first means every line shown belongs to this dwelling search.
        txt_meldung.Text = ""
        Dim meldung_anzahl As String
        'cuno Client erzeugen
        Try
            Dim cuno As New Meso43.MesoWebService43Client()
            log.LogMessage("X-username " + txt_user_64.Text)
            log.LogMessage("X-password ********")

            ' As in the person search, the headers are attached inside this scope before
            ' abfragePerson is called.
            Using (New OperationContextScope(cuno.InnerChannel))
                Dim requestMessage = New HttpRequestMessageProperty()
                requestMessage.Headers.Add("X-username", txt_user_64.Text)
                requestMessage.Headers.Add("X-password", txt_pwd_64.Text)
                OperationContext.Current.OutgoingMessageProperties(HttpRequestMessageProperty.Name) = requestMessage

                Dim Suchpr As suchprofilPerson
                Dim ergebnisPerson As suchergebnisPerson
                Dim person As person
                Dim i As Integer
                Dim cnt As Integer

                '(3) Anfrage  abschicken

                '        (2) eine Objekt "personSucheInfo3" vom Client Proxy erzeugen
                '        (3) den Suchprofil über die Struktur "suchprofilPerson" aufbauen. Dazu könnte die folgende Zuweisung verwendet werden.
                Suchpr = New suchprofilPerson()
                ' Only the tenant, the optional alleWohnungenInnerhalb flag and the eoms value are
                ' set. The name, address and house-number boxes are not used by this search.
                Suchpr.mandant = CInt(txt_mandant.Text)
                ' Wenn nur Einwohner einer bestimmten Ewo an angefragter Adresse gesucht werden sollen, dann bitte "IDS" hier einsetzen.

                If ktr_alle_whg_use.Checked Then
                    Suchpr.alleWohnungenInnerhalb = ktr_alle_whg.Checked
                End If


                ' The single txt_ewoid value goes out as a one-element eoms array, the same as in
                ' the person search.
                If Not IsNothing(txt_ewoid.Text) Then
                    ewosuche(0) = txt_ewoid.Text
                    Suchpr.eoms = ewosuche
                End If

                GetPropertyValues(Suchpr)


                ' The header line of the answer replaces the output box before the dwelling lines
                ' are added.
                ergebnisPerson = cuno.abfragePerson(Suchpr)
                txt_meldung.Text = "Ergebnis[" + ergebnisPerson.ergebnistext + "] Status[" + ergebnisPerson.ergebnisstatus + "] Zeit[" + ergebnisPerson.zeitpunkt + "]  Zusatztext:" + ergebnisPerson.zusatzinformationen + vbNewLine
                log.LogMessage("Abfrage Egebnis: " + txt_meldung.Text)
                ' Anzahl der Treffer ausgeben
                If (ergebnisPerson.ergebnisstatus = "00") Then
                    If Not IsNothing(ergebnisPerson.personen) Then ' Test ob Personen vorhaden sind

                        meldung_anzahl = " Anzahl Treffer:" + ergebnisPerson.personen.Length.ToString() + vbNewLine
                        txt_meldung.Text = txt_meldung.Text + meldung_anzahl

                        For Each person In ergebnisPerson.personen

                            meldung = ""
                            ' EOMS Nummer ausgeben
                            If Not IsNothing(person.eom) Then

                            End If


                            ' A person without a wohnungen array lists no dwelling.
                            If IsNothing(person.wohnungen) Then cnt = 0 Else cnt = person.wohnungen.Length
                            ' When cnt is 0 the range 0 To -1 runs no iterations. Two dwellings
                            ' give i = 0 and 1, each starting a new line marked " i= 0" or " i=
                            ' 1".
                            For i = 0 To cnt - 1
                                ' Missing entries inside the array are skipped, so the printed
                                ' index can have gaps.
                                If Not IsNothing(person.wohnungen(i)) Then
                                    'schreibe Wohnungen
                                    meldung = meldung + vbNewLine
                                    meldung = meldung + " i= " + i.ToString()
                                    ' Each dwelling line shows the current flag, move-in and
                                    ' move-out dates and the dwelling number, each passed through
                                    ' nns.
                                    meldung = meldung + " Aktuell: " + nns(person.wohnungen(i).aktuell.ToString()) + "  "
                                    meldung = meldung + " Einzug: " + nns(person.wohnungen(i).einzugsdatum.ToString()) + "  "
                                    meldung = meldung + " Auszug: " + nns(person.wohnungen(i).auszugsdatum) + "  "
                                    meldung = meldung + " WHG-NR: " + nns(person.wohnungen(i).nummer) + "  "
                                    ' Adressen aus äktuellen Wohnung

                                    If Not IsNothing(person.wohnungen(i).adresse.strasse) Then
                                        If Not IsNothing(person.wohnungen(i).adresse.strasse.name) Then
                                            meldung = meldung + nns(person.wohnungen(i).adresse.strasse.name) + "  "
                                        End If
                                    End If
                                    If Not IsNothing(person.wohnungen(i).adresse.hausnummer) Then
                                        meldung = meldung + nns(person.wohnungen(i).adresse.hausnummer.ToString() + person.wohnungen(i).adresse.alpha) + "  "
                                    End If
                                    ' The suffixes "=eS" and "=S" mark which of the two street
                                    ' keys each value is, since both appear side by side.
                                    If Not IsNothing(person.wohnungen(i).adresse.strasse) AndAlso Not IsNothing(person.wohnungen(i).adresse.strasse.extSchluessel) Then
                                        meldung = meldung + nns(person.wohnungen(i).adresse.strasse.extSchluessel) + "=eS "
                                    End If

                                    If Not IsNothing(person.wohnungen(i).adresse.strasse) AndAlso Not IsNothing(person.wohnungen(i).adresse.strasse.schluessel) Then
                                        meldung = meldung + nns(person.wohnungen(i).adresse.strasse.schluessel.ToString()) + "=S "
                                    End If

                                    If Not IsNothing(person.wohnungen(i).adresse.ort) Then
                                        If Not IsNothing(person.wohnungen(i).adresse.ort.name) Then
                                            meldung = meldung + nns(person.wohnungen(i).adresse.ort.name)
                                        End If
                                    End If

                                End If
                            Next i
                            ' All of a person's dwellings are collected into meldung first and
                            ' then added as one block.
                            txt_meldung.Text = txt_meldung.Text + meldung & vbNewLine
                        Next person

                    Else
                        ' This message appears when the status is "00" but the answer holds no
                        ' personen array.
                        txt_meldung.Text = txt_meldung.Text + vbNewLine + "Keine Wohnung gefunden"
                    End If

                End If


            End Using
        Catch oEx As Exception

            ' The error text is appended after any output already written and then logged in full.
            txt_meldung.Text = txt_meldung.Text + "Fehler: " + Err.Description + vbNewLine
            log.LogMessage("Fehlermeldung: " + txt_meldung.Text)
        End Try


    End Sub

    ''' <summary>
    ''' Saves the seven search flags to the ini file and to g_mesoeinstellungen, so the form's Load
    ''' handler shows them again. The house-number flag is not among the saved keys.
    ''' </summary>
    Private Sub btn_ini_schreiben_Click(sender As System.Object, e As System.EventArgs) Handles btn_ini_schreiben.Click
        Dim ok As Integer
        Dim ini_lese As New lese_einstellungen
        Dim ktr_mit As Integer


        ' The ini file is expected next to the program's executable.
        ini_lese.Pfad = System.Windows.Forms.Application.StartupPath + "\Einstellungen_meso.ini"


        ' CInt(True) is -1 and CInt(False) is 0 in Visual Basic, so a checked box is written as
        ' -1. That still counts as checked, because Load tests for nonzero.
        ktr_mit = CInt(ktr_allenamen.Checked)
        ok = ini_lese.WertSchreiben("meso_suche", "AlleNamen", ktr_mit)
        ' Updating the shared settings too means a reopened form shows the new flags without
        ' reading the file again.
        g_mesoeinstellungen.mesoalleNamen = ktr_mit

        ktr_mit = CInt(ktr_alle_whg.Checked)
        ok = ini_lese.WertSchreiben("meso_suche", "AlleWHG", ktr_mit)
        g_mesoeinstellungen.mesoalleWHG = ktr_mit

        ktr_mit = CInt(ktr_allevnamen.Checked)
        ok = ini_lese.WertSchreiben("meso_suche", "AlleVornamen", ktr_mit)
        g_mesoeinstellungen.mesoalleVorNamen = ktr_mit

        ktr_mit = CInt(ktr_like_name.Checked)
        ok = ini_lese.WertSchreiben("meso_suche", "LikeNamen", ktr_mit)
        g_mesoeinstellungen.mesolikeNamen = ktr_mit

        ktr_mit = CInt(ktr_like_vname.Checked)
        ok = ini_lese.WertSchreiben("meso_suche", "LikeVorNamen", ktr_mit)
        g_mesoeinstellungen.mesolikeVorNamen = ktr_mit

        ktr_mit = CInt(ktr_like_strasse.Checked)
        ok = ini_lese.WertSchreiben("meso_suche", "LikeStrassen", ktr_mit)
        g_mesoeinstellungen.mesolikeStrassen = ktr_mit


        ktr_mit = CInt(ktr_likeOrt.Checked)
        ok = ini_lese.WertSchreiben("meso_suche", "LikeOrt", ktr_mit)
        g_mesoeinstellungen.mesolikeOrt = ktr_mit

        ' The message box is shown after all seven writes, regardless of the values WertSchreiben
        ' returns in ok.
        MsgBox("Daten wurden geschrieben", vbInformation, "ini Datei schreiben")
    End Sub
End Class
