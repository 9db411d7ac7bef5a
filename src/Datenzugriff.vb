Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.ServiceModel
Imports System.ServiceModel.Channels

''' <summary>
''' Data layer on SQL Server (System.Data.SqlClient on the fields of g_dbeinstellungen). Every statement
''' goes through verbindung() and marker(), so datenzugriff_ora replaces only those two and shares
''' all statements and rules here. Errors are written to the log.
''' </summary>
Public Class Datenzugriff

    ''' <summary>
    ''' Returns a new, unopened connection on each call. Every caller opens it inside a Using block,
    ''' so no connection outlives its statement, and changed settings in g_dbeinstellungen apply
    ''' from the next statement on.
    ''' </summary>
    Protected Overridable Function verbindung() As DbConnection
        Return New SqlConnection("Data Source=" & g_dbeinstellungen.dbserver & ";Initial Catalog=" & g_dbeinstellungen.dbdatenbank _
            & ";User ID=" & g_dbeinstellungen.dbuser & ";Password=" & g_dbeinstellungen.dbpwd)
    End Function

    ''' <summary>
    ''' Parameter marker of the provider: @name on SQL Server, :name on Oracle.
    ''' </summary>
    Protected Overridable Function marker() As String
        ' befehl puts this before every generated parameter name, both in the SQL text and in
        ' ParameterName, which gives @p1, @p2 and so on here.
        Return "@"
    End Function

    ''' <summary>
    ''' Each ? in sql becomes a parameter with the next value. Without values the text is run as
    ''' given (SQL from the forms).
    ''' </summary>
    Private Function befehl(con As DbConnection, sql As String, werte() As Object) As DbCommand
        Dim cmd = con.CreateCommand()
        ' With no values the text stays untouched, so a literal ? in SQL from the forms survives.
        ' schreibe_sql relies on this, since it passes no values.
        If werte.Length > 0 Then
            ' Splitting gives one piece more than there are markers: "update person set ewo = ?
            ' where pnr = ?" yields three pieces and is rebuilt as "update person set ewo = @p1
            ' where pnr = @p2". Every ? counts, even one inside a quoted literal. There must be at
            ' least as many values as markers, and surplus values are ignored.
            Dim teile = sql.Split("?"c)
            sql = teile(0)
            For i = 1 To teile.Length - 1
                Dim p = cmd.CreateParameter()
                p.ParameterName = marker() & "p" & i
                p.Value = werte(i - 1)
                cmd.Parameters.Add(p)
                sql &= p.ParameterName & teile(i)
            Next
        End If
        cmd.CommandText = sql
        Return cmd
    End Function

    ''' <summary>
    ''' All rows of a query, every value as text ("" for null).
    ''' </summary>
    Private Function lese(sql As String, ParamArray werte() As Object) As List(Of String())
        Dim liste As New List(Of String())
        Using con = verbindung()
            con.Open()
            ' Reader and connection are disposed on return and on an exception. The exception
            ' itself reaches the caller, whose Try logs it.
            Using r = befehl(con, sql, werte).ExecuteReader()
                While r.Read()
                    ' One new array per row, in select-list order; the callers' fixed indexes such
                    ' as z(i)(1) depend on that order.
                    Dim z(r.FieldCount - 1) As String
                    For i = 0 To r.FieldCount - 1
                        z(i) = Convert.ToString(r.GetValue(i))
                    Next
                    liste.Add(z)
                End While
            End Using
        End Using
        Return liste
    End Function

    ''' <summary>
    ''' Runs on its own connection without a transaction, so in a loop of updates each row is final
    ''' once written. Errors go to the caller.
    ''' </summary>
    Private Sub schreibe(sql As String, ParamArray werte() As Object)
        Using con = verbindung()
            con.Open()
            befehl(con, sql, werte).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Only opening is tried. Any failure, whether of server, login or database, is logged and
    ''' turned into False.
    ''' </summary>
    Public Function test_connection() As Boolean
        Try
            Using con = verbindung()
                con.Open()
            End Using
            Return True
        Catch ex As Exception
            log.LogMessage("Fehler bei der Datenbank - Anbindung: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Criteria rows of the Windows user; the module number comes from modul.
    ''' </summary>
    Public Function Daten_db() As Integer
        Try
            Dim k = lese("select modul from tmp_meso_kriterien where pcname = ?", g_dbeinstellungen.winnutzer)
            ' Only the first row's modul counts, and the query has no order by. Without rows
            ' mesozugriff keeps its value.
            If k.Count > 0 Then g_mesoeinstellungen.mesozugriff = k(0)(0)
            Return k.Count
        Catch ex As Exception
            log.LogMessage("Fehler beim Lesen der Kriterien: " & ex.Message)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' n: 1 abgleich_status, 2 frm_Person_abgleich, 3 frm_Daten_abgleich, 4 frm_Person_zuordnen, 5 frm_person_suche.
    ''' </summary>
    Public Sub load_mssql_abgleich(ByVal n As Integer)
        ' akte and grund stay Nothing for cases 1 and 3, whose forms lack those boxes, so the loop
        ' below skips them. Every branch sets nutzer.
        Dim nutzer As TextBox, akte As TextBox = Nothing, grund As TextBox = Nothing
        Try
            Select Case n
                Case 1
                    nutzer = abgleich_status.txt_nutzer
                    abgleich_status.txt_anz_db.Text = lese("select count(*) from person where ewo is not null")(0)(0)
                Case 2
                    nutzer = frm_Person_abgleich.txt_nutzer
                    akte = frm_Person_abgleich.txt_akte
                    grund = frm_Person_abgleich.txt_grund
                Case 3
                    nutzer = frm_Daten_abgleich.txt_nutzer
                    frm_Daten_abgleich.txt_anzds.Text = lese("select count(*) from person where ewo is null")(0)(0)
                Case 5
                    nutzer = frm_person_suche.txt_nutzer
                    akte = frm_person_suche.txt_akte
                    grund = frm_person_suche.txt_grund
                ' Case 4 lands here, and so does any other value, including 0 or a negative one.
                Case Else
                    nutzer = frm_Person_zuordnen.txt_nutzer
                    akte = frm_Person_zuordnen.txt_akte
                    grund = frm_Person_zuordnen.txt_grund
            End Select
            ' Every row overwrites the boxes, so with several criteria rows the last one read
            ' wins. With no rows the boxes keep their text.
            For Each k In lese("select nutzer, aktenzeichen, abfragegrund from tmp_meso_kriterien where pcname = ?", g_dbeinstellungen.winnutzer)
                nutzer.Text = k(0)
                If akte IsNot Nothing Then
                    akte.Text = k(1)
                    grund.Text = k(2)
                End If
            Next
        Catch ex As Exception
            log.LogMessage("Fehler beim Laden der Kriterien: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The persons of the criteria's file (akte) into frm_Person_abgleich, at most 100.
    ''' </summary>
    Public Sub load_pers_abgleich()
        Try
            ' Takes the persons of every akte in the user's criteria rows, ordered by pnr, so the
            ' 100 shown are those with the lowest pnr values.
            Dim z = lese("select ewo, name, vorname, gebdat, strasse, hsnr, plz, ort from person where akte in " _
                & "(select akte from tmp_meso_kriterien where pcname = ?) order by pnr", g_dbeinstellungen.winnutzer)
            With frm_Person_abgleich
                .anz_treffer = Math.Min(z.Count, 100)
                ' ReDim without Preserve clears ewofeld_p. Its upper bound anz_treffer gives one
                ' slot more than there are hits, and that slot stays Nothing; zero hits still give
                ' one slot.
                ReDim .ewofeld_p(.anz_treffer)
                For i = 0 To .anz_treffer - 1
                    For j = 0 To 7
                        ' pdatenfeld is not resized here, so it must already hold anz_treffer rows
                        ' of 8 columns. Column 0 is ewo, which is also copied into ewofeld_p.
                        .pdatenfeld(i, j) = z(i)(j)
                    Next
                    .ewofeld_p(i) = z(i)(0)
                Next
            End With
        Catch ex As Exception
            log.LogMessage("Fehler beim Laden der Personen: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Persons matching every non-empty field: text fields as "starts with", gebdat and hsnr equal.
    ''' </summary>
    Public Sub person_suche_frei(ByVal ort As String, ByVal strasse As String, ByVal nname As String, ByVal vname As String, ByVal gebdat As String, ByVal hsnr As String)
        ' spalten and inhalt are parallel. Indexes 0 to 3 are text fields searched with like, and
        ' 4 and 5 are compared exactly, so reordering one array alone compares the wrong columns.
        Dim spalten = {"ort", "strasse", "name", "vorname", "gebdat", "hsnr"}
        ' Only gebdat is cut to 10 characters, so "01.02.1980 00:00:00" becomes "01.02.1980".
        Dim inhalt = {ort, strasse, nname, vname, Left(Trim(nns(gebdat)), 10), hsnr}
        ' "1=1" lets each condition start with " and ". If all six inputs are empty it stands
        ' alone and every person matches, with up to 100 shown.
        Dim bedingung = "1=1", werte As New List(Of Object)
        For i = 0 To 5
            If Trim(nns(inhalt(i))) <> "" Then
                ' Example: ort "Bonn" and hsnr "12" give "1=1 and ort like ? and hsnr = ?" with
                ' the values "Bonn%" and "12". The user's text never enters the SQL itself.
                bedingung &= " and " & spalten(i) & If(i < 4, " like ?", " = ?")
                werte.Add(Trim(inhalt(i)) & If(i < 4, "%", ""))
            End If
        Next
        zuordnen_fuellen(bedingung, werte.ToArray())
    End Sub

    ''' <summary>
    ''' Persons with the resident ID into frm_Person_zuordnen (zielform 2, the only caller).
    ''' </summary>
    Public Sub person_suche_ewonr(ByVal ewonr As String, ByVal zielform As Integer)
        ' ewonr is trimmed and matched exactly, with the same 100 cap and column layout as the
        ' free search.
        zuordnen_fuellen("ewo = ?", {Trim(ewonr)})
    End Sub

    ''' <summary>
    ''' Fills frm_Person_zuordnen.pdatenfeld(i, 0..13) in the order of its grid (13 = pnr), at most 100.
    ''' </summary>
    Private Sub zuordnen_fuellen(bedingung As String, werte() As Object)
        Try
            ' bedingung is spliced into the text while its values come in werte, so its count of ?
            ' must match werte. The select list fixes the indexes 0 to 13.
            Dim z = lese("select ewo, name, vorname, gebdat, strasse, hsnr, plz, ort, namenszusatz, gebname, geschlecht, " _
                & "strschl, kennz, pnr from person where " & bedingung & " order by name, vorname", werte)
            With frm_Person_zuordnen
                ' Rows beyond anz_treffer that an earlier search left in pdatenfeld are not
                ' cleared.
                .anz_treffer = Math.Min(z.Count, 100)
                For i = 0 To .anz_treffer - 1
                    For j = 0 To 13
                        .pdatenfeld(i, j) = z(i)(j)
                    Next
                Next
            End With
        Catch ex As Exception
            log.LogMessage("Fehler bei der Personensuche: " & ex.Message)
        End Try
    End Sub

    Public Sub schreibe_sql(ByVal sql As String)
        Try
            schreibe(sql)
        Catch ex As Exception
            log.LogMessage("Fehler bei " & sql & ": " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Matches every person without a resident ID (name starting with filter) in the register and
    ''' stores each hit in person.ewo. False when a match failed ("-100") or the database failed.
    ''' </summary>
    Public Function abgleich_meso(ByVal filter As String) As Boolean
        Dim meso As New mesodaten, ewo As String, treffer = 0
        Try
            With frm_Daten_abgleich
                ' Only persons without ewo whose name starts with the trimmed filter are read, and
                ' an empty filter matches every non-null name. Hits set ewo, so a rerun skips
                ' persons already matched.
                Dim z = lese("select pnr, name, vorname, strasse, ort, gebdat from person where ewo is null and name like ? order by pnr", Trim(nns(filter)) & "%")
                .txt_anzds.Text = z.Count
                .txt_treffer.Text = 0
                .prg_bar.Value = 0
                .prg_bar.Maximum = z.Count
                For i = 0 To z.Count - 1
                    .txt_aktds.Text = i + 1
                    .txt_person.Text = z(i)(1) & ", " & z(i)(2) & " " & z(i)(5)
                    ' DoEvents repaints the form and handles pending input between persons, so the
                    ' counters update during the run.
                    Application.DoEvents()
                    ' Columns 1 to 5 go in as name, vorname, strasse, ort and gebdat. The code
                    ' treats "-100" as abort, "0" as no hit and anything else as the ID to store.
                    ewo = meso.datenabgleich(z(i)(1), z(i)(2), z(i)(3), z(i)(4), z(i)(5))
                    If ewo = "-100" Then
                        log.LogMessage("Abgleich abgebrochen bei " & .txt_person.Text)
                        Return False
                    End If
                    If ewo <> "0" Then
                        schreibe("update person set ewo = ? where pnr = ?", ewo, CInt(z(i)(0)))
                        treffer += 1
                        .txt_treffer.Text = treffer
                        .txt_ewotreffer.Text = ewo & " - " & .txt_person.Text
                    End If
                    .prg_bar.Value = i + 1
                Next
            End With
            Return True
        Catch ex As Exception
            log.LogMessage("Fehler beim Abgleich: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Status matching on abgleich_status (n = 1): the resident IDs in packets of txt_packet, one
    ''' abfragePerson each; the register status goes to person.kennz.
    ''' </summary>
    Public Sub abgleich_mssql(ByVal n As Integer)
        Dim service As New Meso43.MesoWebService43Client
        Dim sp As New Meso43.suchprofilPerson, erg As Meso43.suchergebnisPerson
        Dim tot = 0, weg = 0, aktiv = 0, fehlt = 0
        Try
            With abgleich_status
                ' The packet size is the Step of the loop below, so it must be at least 1.
                Dim groesse As Integer = nnz(.txt_packet.Text)
                ' distinct asks for each ID once, even when several person rows share it. The
                ' update by ewo then reaches all of those rows.
                Dim ids = lese("select distinct ewo from person where ewo is not null order by ewo").Select(Function(z) z(0)).ToList()
                .txt_start.Text = Now
                .prg_1.Value = 0
                .prg_1.Maximum = ids.Count
                ' sp is built once, and only eoms changes per packet. Without meso_suchgrund the
                ' search-reason fields stay Nothing.
                sp.mandant = g_mesoeinstellungen.mesomandant
                If g_mesoeinstellungen.meso_suchgrund Then
                    sp.verfahrensnutzer = g_mesoeinstellungen.meso_verfahrensnutzer
                    sp.aktenzeichen = g_mesoeinstellungen.meso_aktenzeichen
                    sp.grundDerAnfrage = g_mesoeinstellungen.meso_abfragegrund
                End If
                ' Example: 250 IDs with packet size 100 give a = 0, 100 and 200, packets of 100,
                ' 100 and 50, and progress values of 100, 200 and 250.
                For a = 0 To ids.Count - 1 Step groesse
                    sp.eoms = ids.Skip(a).Take(groesse).ToArray()
                    .txt_akt_ds.Text = String.Join(", ", sp.eoms)
                    Application.DoEvents()
                    ' The scope makes service's channel current, so the HTTP property set below
                    ' applies to the abfragePerson call inside it. Each packet gets a new scope
                    ' and so sends the headers again.
                    Using New OperationContextScope(service.InnerChannel)
                        Dim kopf As New HttpRequestMessageProperty()
                        kopf.Headers.Add("X-username", g_mesoeinstellungen.mesonutzer64)
                        kopf.Headers.Add("X-password", g_mesoeinstellungen.mesopwd64)
                        OperationContext.Current.OutgoingMessageProperties(HttpRequestMessageProperty.Name) = kopf
                        erg = service.abfragePerson(sp)
                    End Using
                    .txt_status.Text = erg.ergebnisstatus & " - " & erg.ergebnistext
                    Dim gefunden As New List(Of String)
                    ' Any status other than "00", or a missing person list, leaves gefunden empty,
                    ' so the whole packet counts as missing.
                    If erg.ergebnisstatus = "00" AndAlso erg.personen IsNot Nothing Then
                        For Each p In erg.personen
                            gefunden.Add(p.eom)
                            ' The order of the tests picks one bucket: death data comes first,
                            ' then no current dwelling counts as moved, and everything else as
                            ' active. A dead person with a current dwelling counts only as dead.
                            If p.sterbedaten IsNot Nothing Then
                                tot += 1
                            ElseIf p.wohnungen Is Nothing OrElse Not p.wohnungen.Any(Function(w) w IsNot Nothing AndAlso w.aktuell) Then
                                weg += 1
                            Else
                                aktiv += 1
                            End If
                            ' kennz is written for every returned person, whatever its bucket.
                            schreibe("update person set kennz = ? where ewo = ?", nns(p.status), p.eom)
                        Next
                    End If
                    fehlt += sp.eoms.Count(Function(id) Not gefunden.Contains(id))
                    .txt_anz_verstorben.Text = tot
                    .txt_anz_verzogen.Text = weg
                    .txt_aktiv.Text = aktiv
                    .txt_no_treffer.Text = fehlt
                    .prg_1.Value = Math.Min(a + groesse, ids.Count)
                Next
                .txt_ende.Text = Now
                .lbl_fertig.Visible = True
                .Timer1.Enabled = True
            End With
        Catch ex As Exception
            log.LogMessage("Fehler beim Statusabgleich: " & ex.Message)
            abgleich_status.txt_status.Text = ex.Message
        End Try
    End Sub
End Class
