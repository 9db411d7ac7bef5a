' Shows candidate persons loaded from the local database, looks each one up by its ID and name on
' a Meso web service, and writes the returned records into the table tmp_meso_ewo_daten. On load,
' the data-access class chosen by g_dbeinstellungen.dbart is called, and then the public arrays
' pdatenfeld and anz_treffer are copied into the first grid; this class only reads them and never
' assigns them. The search button sends one query per loaded row, using ewofeld_p for the ID and
' pdatenfeld column 1 for the name, and gathers every hit in GridMeso. The transfer button turns
' each GridMeso row into an INSERT statement and then ends the application.
Imports System.Net
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates

Public Class frm_Person_abgleich
    ''' <summary>
    ''' This class only reads these three public fields and never writes them. Row p of pdatenfeld
    ''' has columns 0 to 7 shown in the first grid, and anz_treffer is the number of valid rows used
    ''' by both Load and the search loop.
    ''' </summary>
    Public ewofeld_p(1) As String
    Public pdatenfeld(99, 8) As String
    Public anz_treffer As Short

    ''' <summary>
    ''' Backs grid_wwplus. Its columns are added in Load, and row is reused as the scratch row while
    ''' filling it.
    ''' </summary>
    Private dt As New DataTable("Daten")
    Private row As DataRow


    ''' <summary>
    ''' Returns True only when SslPolicyErrors is None, so a server certificate is accepted only if
    ''' the standard chain and name checks found nothing wrong. btn_suche_Click installs it
    ''' process-wide.
    ''' </summary>
    Private Shared Function customCertValidation(ByVal sender As Object, _
                                                 ByVal cert As X509Certificate, _
                                                 ByVal chain As X509Chain, _
                                                 ByVal errors As SslPolicyErrors) As Boolean
        Return errors = SslPolicyErrors.None
    End Function


    ''' <summary>
    ''' End stops the whole process, not just this form, so closing the window quits the program.
    ''' </summary>
    Private Sub frm_Person_abgleich_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    ''' <summary>
    ''' Builds an 8-column table whose order matches pdatenfeld columns 0 to 7, fills it after the
    ''' data-access load, and then sets fixed column widths.
    ''' </summary>
    Private Sub frm_Person_abgleich_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim s

        Cursor.Current = Cursors.WaitCursor

        ' Any error in Load jumps to err_, shows only its message, and leaves the grid as far as
        ' it got.
        On Error GoTo err_

        Version.Text = VersionsDatum


        dt.Columns.Add("EWO-ID", GetType(String))
        dt.Columns.Add("Name", GetType(String))
        dt.Columns.Add("Vorname", GetType(String))
        dt.Columns.Add("Geb-Datum", GetType(String))
        dt.Columns.Add("Strasse", GetType(String))
        dt.Columns.Add("HsNr", GetType(String))
        dt.Columns.Add("PLZ", GetType(String))
        dt.Columns.Add("Ort", GetType(String))

        ' dbart 1 selects Datenzugriff, and any other value selects datenzugriff_ora. Both
        ' branches pass 2 to their abgleich loader and then call load_pers_abgleich before the
        ' arrays are read.
        If g_dbeinstellungen.dbart = 1 Then
            Dim dz As New Datenzugriff()
            dz.load_mssql_abgleich(2)
            dz.load_pers_abgleich()
        Else
            Dim dz As New datenzugriff_ora()
            dz.load_oracle_abgleich(2)
            dz.load_pers_abgleich()
        End If
        ' Copies rows 0 to anz_treffer-1. For example, anz_treffer = 3 adds rows 0, 1 and 2, and
        ' anz_treffer = 0 leaves the table empty.
        For s = 0 To anz_treffer - 1
            row = dt.NewRow()
            row.Item(0) = pdatenfeld(s, 0)
            row.Item(1) = pdatenfeld(s, 1)
            row.Item(2) = pdatenfeld(s, 2)
            row.Item(3) = pdatenfeld(s, 3)
            row.Item(4) = pdatenfeld(s, 4)
            row.Item(5) = pdatenfeld(s, 5)
            row.Item(6) = pdatenfeld(s, 6)
            row.Item(7) = pdatenfeld(s, 7)

            dt.Rows.Add(row)
        Next
        ' Widths are set by index after binding, so they assume the eight columns created above,
        ' in that order.
        grid_wwplus.DataSource = dt
        grid_wwplus.Columns(0).Width = 90
        grid_wwplus.Columns(1).Width = 145
        grid_wwplus.Columns(2).Width = 144
        grid_wwplus.Columns(3).Width = 90
        grid_wwplus.Columns(4).Width = 150
        grid_wwplus.Columns(5).Width = 60
        grid_wwplus.Columns(6).Width = 60
        grid_wwplus.Columns(7).Width = 150

        Exit Sub
err_:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Ends the process immediately, without writing anything.
    ''' </summary>
    Private Sub btn_fzu_Click(sender As Object, e As EventArgs) Handles btn_fzu.Click
        End
    End Sub

    ''' <summary>
    ''' Queries the service once for each loaded row and shows every returned person in GridMeso.
    ''' </summary>
    Private Sub btn_suche_Click(sender As Object, e As EventArgs) Handles btn_suche.Click

        Dim client As New Meso43.MesoWebService43Client()
        Dim meso_suchprofil As New Meso43.suchprofilPerson
        Dim erg As New Meso43.suchergebnisPerson
        Dim dtnew As New DataTable("Datenewo")
        Dim drnew As DataRow
        Dim pers As Meso43.person
        Dim anz As Integer
        Dim ewosuche(0) As String

        ' Indices 0 to 7 match the first grid's layout. Indices 8 to 12 hold the extra fields, and
        ' get_sql reads cells by exactly these positions.
        dtnew.Columns.Add("EWO-ID", GetType(String))
        dtnew.Columns.Add("Name", GetType(String))
        dtnew.Columns.Add("Vorname", GetType(String))
        dtnew.Columns.Add("Geb-Datum", GetType(String))
        dtnew.Columns.Add("Strasse", GetType(String))
        dtnew.Columns.Add("HsNr", GetType(String))
        dtnew.Columns.Add("PLZ", GetType(String))
        dtnew.Columns.Add("Ort", GetType(String))
        dtnew.Columns.Add("Namenszusatz", GetType(String))
        dtnew.Columns.Add("GebName", GetType(String))
        dtnew.Columns.Add("Geschlecht", GetType(String))
        dtnew.Columns.Add("Strschl", GetType(String))
        dtnew.Columns.Add("GebOrt", GetType(String))
        Cursor.Current = Cursors.WaitCursor

        ' These settings apply to every later HTTPS connection in the process, not only to this
        ' client.
        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
        ServicePointManager.ServerCertificateValidationCallback = _
              New Net.Security.RemoteCertificateValidationCallback(AddressOf customCertValidation)

        Try
            ' The HTTP header property carrying the username and password is set once here, inside
            ' the scope that wraps every abfragePerson call in the loop below.
            Using (New System.ServiceModel.OperationContextScope(client.InnerChannel))
                Dim requestMessage As New System.ServiceModel.Channels.HttpRequestMessageProperty()
                requestMessage.Headers.Add("X-username", g_mesoeinstellungen.mesonutzer64)
                requestMessage.Headers.Add("X-password", g_mesoeinstellungen.mesopwd64)
                System.ServiceModel.OperationContext.Current.OutgoingMessageProperties(System.ServiceModel.Channels.HttpRequestMessageProperty.Name) = requestMessage

                meso_suchprofil.mandant = g_mesoeinstellungen.mesomandant

                ' Each pass reuses the same profile object and the same one-element ewosuche
                ' array, overwriting the ID, name and flags for row p.
                For p As Integer = 0 To anz_treffer - 1
                    ewosuche(0) = ewofeld_p(p)
                    meso_suchprofil.eoms = ewosuche
                    meso_suchprofil.mandant = g_mesoeinstellungen.mesomandant
                    meso_suchprofil.alleWohnungenInnerhalb = False
                    meso_suchprofil.likeVornamen = False
                    meso_suchprofil.hausnummer = -1
                    meso_suchprofil.alleNamen = False
                    meso_suchprofil.alleVornamen = False
                    meso_suchprofil.likeOrt = True
                    meso_suchprofil.likeStrasse = True
                    meso_suchprofil.likeName = True
                    meso_suchprofil.name = pdatenfeld(p, 1)
                    ' The three fields for user, case file and reason are filled from the text
                    ' boxes only when meso_suchgrund is set; otherwise they are not assigned here.
                    If g_mesoeinstellungen.meso_suchgrund = True Then
                        meso_suchprofil.verfahrensnutzer = txt_nutzer.Text
                        meso_suchprofil.aktenzeichen = txt_akte.Text
                        meso_suchprofil.grundDerAnfrage = txt_grund.Text
                    End If


                    ' txt_status is overwritten on every query, so after the loop it shows only
                    ' the last query's result.
                    erg = client.abfragePerson(meso_suchprofil)
                    txt_status.Text = "Status:" + erg.ergebnisstatus + " - " + erg.ergebnistext + " - " + erg.zusatzinformationen
                    ' Persons are read only when the status is exactly "00". Any other status adds
                    ' no rows for that query.
                    If erg.ergebnisstatus = "00" Then
                        If IsNothing(erg.personen) = False Then
                            txt_status.Text = " Anzahl Treffer:" + CStr(erg.personen.Length)
                            For Each pers In erg.personen
                                drnew = dtnew.NewRow()
                                ' Each value is written only when its source is not Nothing, so
                                ' missing parts leave the cell as DBNull instead of raising an
                                ' error.
                                If IsNothing(pers.eom) = False Then
                                    drnew.Item(0) = nns(pers.eom)
                                End If
                                If IsNothing(pers.name) = False Then
                                    If IsNothing(pers.name.name1) = False Then
                                        drnew.Item(1) = nns(pers.name.name1)
                                    End If
                                    If IsNothing(pers.name.namenszusatz) = False Then
                                        drnew.Item(8) = nns(pers.name.namenszusatz)
                                    End If
                                End If
                                If IsNothing(pers.rufnamen) = False Then
                                    drnew.Item(2) = nns(pers.rufnamen)
                                End If
                                If IsNothing(pers.geschlecht) = False Then
                                    drnew.Item(10) = nns(pers.geschlecht)
                                End If
                                If IsNothing(pers.geburtsdaten) = False Then
                                    If IsNothing(pers.geburtsdaten.geburtsdatum) = False Then
                                        drnew.Item(3) = nns(pers.geburtsdaten.geburtsdatum)
                                    End If
                                    If IsNothing(pers.geburtsdaten.geburtsort) = False Then
                                        drnew.Item(12) = nns(pers.geburtsdaten.geburtsort)
                                    End If
                                End If
                                If IsNothing(pers.geburtsname) = False Then
                                    If IsNothing(pers.geburtsname.name1) = False Then
                                        drnew.Item(9) = nns(pers.geburtsname.name1)
                                    End If
                                End If
                                ' Only the first dwelling marked aktuell fills the address
                                ' columns. If none is current, or there are none, those columns stay empty.
                                If IsNothing(pers.wohnungen) Then anz = 0 Else anz = pers.wohnungen.Length
                                If anz > 0 Then
                                    For z As Integer = 0 To anz - 1
                                        If IsNothing(pers.wohnungen(z)) = False Then
                                            If pers.wohnungen(z).aktuell = True Then
                                                If IsNothing(pers.wohnungen(z).adresse) = False Then
                                                    If IsNothing(pers.wohnungen(z).adresse.strasse) = False Then
                                                        If IsNothing(pers.wohnungen(z).adresse.strasse.name) = False Then
                                                            drnew.Item(4) = nns(pers.wohnungen(z).adresse.strasse.name)
                                                        End If
                                                        If IsNothing(pers.wohnungen(z).adresse.strasse.extSchluessel) = False Then
                                                            drnew.Item(11) = nns(pers.wohnungen(z).adresse.strasse.extSchluessel)
                                                        End If
                                                    End If
                                                    If IsNothing(pers.wohnungen(z).adresse.hausnummer) = False Then
                                                        ' House number and alpha suffix are joined as text.
                                                        ' For example, hausnummer 12 and alpha "a" give
                                                        ' "12a".
                                                        drnew.Item(5) = nns(CStr(pers.wohnungen(z).adresse.hausnummer) + pers.wohnungen(z).adresse.alpha)
                                                    End If
                                                    If IsNothing(pers.wohnungen(z).adresse.postleitzahl) = False Then
                                                        drnew.Item(6) = nns(pers.wohnungen(z).adresse.postleitzahl)
                                                    End If
                                                    If IsNothing(pers.wohnungen(z).adresse.ort) = False Then
                                                        If IsNothing(pers.wohnungen(z).adresse.ort.name) = False Then
                                                            drnew.Item(7) = nns(pers.wohnungen(z).adresse.ort.name)
                                                        End If
                                                    End If

                                                End If
                                                Exit For
                                            End If
                                        End If
                                    Next
                                End If
                                ' A row is added for every returned person, even if all its fields
                                ' stayed empty.
                                dtnew.Rows.Add(drnew)
                            Next
                        End If

                    End If
                Next

            End Using
        Catch ex As Exception
            ' An exception stops the remaining queries. The rows collected so far still reach
            ' GridMeso, because the binding comes after the Try block.
            txt_status.Text = "Fehler bei Suche:  " + Err.Description + vbCrLf
        End Try
        GridMeso.DataSource = dtnew

    End Sub

    ''' <summary>
    ''' Builds one INSERT from GridMeso row zeile. The cells are read out of grid order to match the
    ''' column list; for example, cell 8 (Namenszusatz) goes into Namens_zusatz, the fourth column.
    ''' </summary>
    Private Function get_sql(zeile As Short) As String
        Dim sql

        sql = "insert into tmp_meso_ewo_daten (ewo_id, Nname, Vname, Namens_zusatz,"
        sql &= "Geb_Name, Geb_Datum, Geschlecht, Strasse, Hsnr, Strschl, Plz, Ort, Geb_Ort, EWONutzer, geschrieben_um, pcname)"
        sql = sql & " values('" & sql_text(GridMeso.Rows(zeile).Cells(0).Value) & "'"
        sql = sql & ", '" & sql_text(GridMeso.Rows(zeile).Cells(1).Value) & "'"
        sql = sql & ", '" & sql_text(GridMeso.Rows(zeile).Cells(2).Value) & "'"
        sql = sql & ", '" & sql_text(GridMeso.Rows(zeile).Cells(8).Value) & "'"
        sql = sql & ", '" & sql_text(GridMeso.Rows(zeile).Cells(9).Value) & "'"
        sql = sql & ", '" & sql_text(GridMeso.Rows(zeile).Cells(3).Value) & "'"
        sql = sql & ", '" & sql_text(GridMeso.Rows(zeile).Cells(10).Value) & "'"
        sql = sql & ", '" & sql_text(GridMeso.Rows(zeile).Cells(4).Value) & "'"
        sql = sql & ", '" & sql_text(GridMeso.Rows(zeile).Cells(5).Value) & "'"
        sql = sql & ", '" & sql_text(GridMeso.Rows(zeile).Cells(11).Value) & "'"
        sql = sql & ", '" & sql_text(GridMeso.Rows(zeile).Cells(6).Value) & "'"
        sql = sql & ", '" & sql_text(GridMeso.Rows(zeile).Cells(7).Value) & "'"
        sql = sql & ", '" & sql_text(GridMeso.Rows(zeile).Cells(12).Value) & "'"
        sql = sql & ", '" & sql_text(g_mesoeinstellungen.mesonutzer) & "'"
        ' Now is converted to text with the current culture's date format and inserted unescaped.
        sql = sql & ", '" & Now & "'"
        sql = sql & ", '" & sql_text(g_dbeinstellungen.winnutzer) & "'"
        sql += ")"


        Return sql
    End Function

    ''' <summary>
    ''' Turns any value into a string and doubles each single quote, so O'Brien becomes O''Brien. A
    ''' DBNull cell becomes an empty string.
    ''' </summary>
    Private Function sql_text(wert As Object) As String
        Return Replace(Convert.ToString(wert), "'", "''")
    End Function

    ''' <summary>
    ''' Replaces this PC user's earlier rows in tmp_meso_ewo_daten with the current GridMeso rows,
    ''' then ends the application.
    ''' </summary>
    Private Sub btn_uebernahme_Click(sender As Object, e As EventArgs) Handles btn_uebernahme.Click
        Dim sql As String
        Dim s

        On Error GoTo err_

        ' With no rows, nothing is deleted or written and the form stays open.
        If GridMeso.Rows.Count = 0 Then
            MsgBox("Keine Daten vorhanden!", MsgBoxStyle.Critical, "Übernahme nicht möglich")
            Exit Sub
        End If

        If g_dbeinstellungen.dbart = 1 Then
            Dim dz As New Datenzugriff()
            ' The delete filters pcname by winnutzer, the same value get_sql inserts into pcname,
            ' so only rows from this user's earlier transfers are removed.
            sql = "delete from tmp_meso_ewo_daten where pcname='" + sql_text(g_dbeinstellungen.winnutzer) + "'"
            dz.schreibe_sql(sql)


            For s = 0 To GridMeso.Rows.Count - 1
                sql = get_sql(s)
                dz.schreibe_sql(sql)
            Next
        Else
            Dim dz As New datenzugriff_ora()
            sql = "delete from tmp_meso_ewo_daten where pcname='" + sql_text(g_dbeinstellungen.winnutzer) + "'"
            dz.schreibe_sql(sql)

            For s = 0 To GridMeso.Rows.Count - 1
                sql = get_sql(s)
                dz.schreibe_sql(sql)
            Next
        End If
        End

        Exit Sub
err_:
        ' Any failure stops the remaining inserts and shows the message. Statements already sent
        ' are not undone here, and the form stays open.
        MsgBox(Err.Description)

    End Sub
End Class
