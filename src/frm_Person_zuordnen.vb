Imports System.Data.OleDb
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security

Public Class frm_Person_zuordnen

    Public ewofeld_p() As Long = New Long(1) {}
    Public pdatenfeld(99, 14) As String
    Public anz_treffer As Short
    Dim dt As New DataTable("Daten")
    Dim row As DataRow

    Private Shared Function customCertValidation(ByVal sender As Object, ByVal cert As X509Certificate, ByVal chain As X509Chain, ByVal errors As SslPolicyErrors) As Boolean
        Return errors = SslPolicyErrors.None
    End Function

    ''' <summary>
    ''' Runs the free-text person search against the configured database and rebuilds the grid from
    ''' the hit array, so the grid shows only the latest result. The variable s records the last
    ''' stage reached, so the error message says where the failure happened.
    ''' </summary>
    Private Sub wwplus_daten()
        ' Datenanbindung direkt an WWPLUS-Schnittstelle
        On Error GoTo L0
        Dim s As String
        Dim i As Integer
        s = "Vor Suche"
        ' A dbart of 1 selects the MSSQL access class, and any other value selects the Oracle one.
        ' Both receive the same six search fields in the same order.
        If g_dbeinstellungen.dbart = 1 Then
            s = "Suche MSSQL"
            Dim dz As New Datenzugriff
            dz.person_suche_frei(Me.txt_ort.Text, Me.txt_strasse.Text, Me.txt_nname.Text, Me.txt_vname.Text, Me.txt_gebdat.Text, Me.txt_hsnr.Text)
        Else
            Dim dz As New datenzugriff_ora
            s = "Suche Oracle"
            dz.person_suche_frei(Me.txt_ort.Text, Me.txt_strasse.Text, Me.txt_nname.Text, Me.txt_vname.Text, Me.txt_gebdat.Text, Me.txt_hsnr.Text)
        End If
        ' Only the rows are cleared; the 14 columns defined in Load stay. Without this, each
        ' search would append its hits to the previous ones.
        dt.Rows.Clear()

        ' For 3 hits, a failure from here on shows "Vor Liste füllen Anzahl treffer: 3" after the
        ' error text.
        s = "Vor Liste füllen Anzahl treffer: " & anz_treffer
        ' The loop reads whatever anz_treffer and pdatenfeld hold after the search call. When
        ' anz_treffer is 0, the body is skipped and the grid shows an empty table.
        For i = 0 To anz_treffer - 1
            row = dt.NewRow
            ' Array column i goes to table column i (0 EWO-ID through 13 Pnr). Column 14 of
            ' pdatenfeld is never copied.
            row(0) = pdatenfeld(i, 0)
            row(1) = pdatenfeld(i, 1)
            row(2) = pdatenfeld(i, 2)
            row(3) = pdatenfeld(i, 3)
            row(4) = pdatenfeld(i, 4)
            row(5) = pdatenfeld(i, 5)
            row(6) = pdatenfeld(i, 6)
            row(7) = pdatenfeld(i, 7)
            row(8) = pdatenfeld(i, 8)
            row(9) = pdatenfeld(i, 9)
            row(10) = pdatenfeld(i, 10)
            row(11) = pdatenfeld(i, 11)
            row(12) = pdatenfeld(i, 12)
            row(13) = pdatenfeld(i, 13)
            dt.Rows.Add(row)
        Next
        s = "Vor Datenquelle zuweisen"
        Me.grid_wwplus.DataSource = dt
        Exit Sub
L0:     MsgBox(Err.Description & "   Fehlertext:" & s)
    End Sub

    ''' <summary>
    ''' Does the same grid rebuild as wwplus_daten, but searches by EWO number with argument 2. It
    ''' has no error handler, so a failure propagates to btn_ewo_Click.
    ''' </summary>
    Private Sub wwplus_daten_ewo()
        Dim i As Integer
        If g_dbeinstellungen.dbart = 1 Then
            Dim dz As New Datenzugriff
            dz.person_suche_ewonr(txt_ewonr.Text, 2)
        Else
            Dim dz As New datenzugriff_ora
            dz.person_suche_ewonr(txt_ewonr.Text, 2)
        End If

        dt.Rows.Clear()

        For i = 0 To anz_treffer - 1
            row = dt.NewRow

            row(0) = pdatenfeld(i, 0)
            row(1) = pdatenfeld(i, 1)
            row(2) = pdatenfeld(i, 2)
            row(3) = pdatenfeld(i, 3)
            row(4) = pdatenfeld(i, 4)
            row(5) = pdatenfeld(i, 5)
            row(6) = pdatenfeld(i, 6)
            row(7) = pdatenfeld(i, 7)
            row(8) = pdatenfeld(i, 8)
            row(9) = pdatenfeld(i, 9)
            row(10) = pdatenfeld(i, 10)
            row(11) = pdatenfeld(i, 11)
            row(12) = pdatenfeld(i, 12)
            row(13) = pdatenfeld(i, 13)
            dt.Rows.Add(row)
        Next
        Me.grid_wwplus.DataSource = dt
    End Sub

    ''' <summary>
    ''' End terminates the whole application, not only this form.
    ''' </summary>
    Private Sub btn_fzu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_fzu.Click
        End
    End Sub

    ''' <summary>
    ''' Fills the database grid first, then runs the mesodaten search with the same fields and an
    ''' empty EWO number. A blank last name stops both searches.
    ''' </summary>
    Private Sub btn_daten_suchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_daten_suchen.Click
        Dim meso = New mesodaten
        If nns(Me.txt_nname.Text) = "" Then
            MsgBox("Sie müssen einen Nachnamen eintragen!", MsgBoxStyle.Critical, "Angabe fehlt")
            Me.txt_nname.Select()
            Exit Sub
        End If

        wwplus_daten()
        meso.SuchePersonen(Me.txt_ort.Text, Me.txt_strasse.Text, Me.txt_nname.Text, Me.txt_vname.Text, Me.txt_gebdat.Text, Me.txt_hsnr.Text, 2, "")

    End Sub

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        On Error GoTo L0
        If Trim(Me.txt_ewonr.Text) = "" Then
            MsgBox("Keine EWO-Nr gewählt!", MsgBoxStyle.Critical, "Übernahme nicht möglich")
            Exit Sub
        End If
        ' An empty grid and a grid without a selected row give separate messages. SelectedRows(0)
        ' below needs at least one selected row.
        If Me.grid_wwplus.Rows.Count = 0 Then
            MsgBox("Keine Person aus WWPLUS gewählt!", MsgBoxStyle.Critical, "Übernahme nicht möglich")
            Exit Sub
        End If

        If Me.grid_wwplus.SelectedRows.Count = 0 Then
            MsgBox("Keine Person aus WWPLUS gewählt!", MsgBoxStyle.Critical, "Angabe fehlt")
            Exit Sub
        End If
        Dim ewo, pid, zeile
        ' Doubles single quotes so the number fits inside the quoted SQL literal; for example,
        ' 12'3 becomes 12''3.
        ewo = Replace(txt_ewonr.Text, "'", "''")
        ' Cell 13 is the Pnr column from Load. Its value is concatenated unquoted into the WHERE
        ' clause.
        pid = grid_wwplus.SelectedRows(0).Cells(13).Value

        If g_dbeinstellungen.dbart = 1 Then
            Dim dz As New Datenzugriff
            zeile = "update person set ewo='" & ewo & "' where pnr=" & pid
            dz.schreibe_sql(zeile)
        Else
            Dim dz As New datenzugriff_ora
            zeile = "update person set ewo='" & ewo & "' where pnr=" & pid
            dz.schreibe_sql(zeile)
        End If


        ' Reruns the free search with the current fields so the grid shows the newly assigned
        ' EWO-ID.
        wwplus_daten()
        Exit Sub
L0:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Closing this form ends the application.
    ''' </summary>
    Private Sub frm_Person_zuordnen_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        End
    End Sub

    ''' <summary>
    ''' Defines the 14 table columns once. Their positions must match pdatenfeld indices 0 to 13 and
    ''' the cell indices used in the grid handlers (1 Name, 3 Geb-Datum, 7 Ort, 13 Pnr). Rows are
    ''' filled by position, so changing the column order breaks every mapping.
    ''' </summary>
    Private Sub frm_Person_zuordnen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo L0
        Version.Text = VersionsDatum

        dt.Columns.Add("EWO-ID", GetType(String))
        dt.Columns.Add("Name", GetType(String))
        dt.Columns.Add("Vorname", GetType(String))
        dt.Columns.Add("Geb-Datum", GetType(String))
        dt.Columns.Add("Strasse", GetType(String))
        dt.Columns.Add("HsNr", GetType(String))
        dt.Columns.Add("PLZ", GetType(String))
        dt.Columns.Add("Ort", GetType(String))
        dt.Columns.Add("Namenszusatz", GetType(String))
        dt.Columns.Add("GebName", GetType(String))
        dt.Columns.Add("Geschlecht", GetType(String))
        dt.Columns.Add("Strschl", GetType(String))
        dt.Columns.Add("Kennz", GetType(String))
        dt.Columns.Add("Pnr", GetType(String))
        ' The abgleich load uses the same dbart switch as the searches, with argument 4.
        If g_dbeinstellungen.dbart = 1 Then
            Dim dz As New Datenzugriff
            dz.load_mssql_abgleich(4)
        Else
            Dim dz As New datenzugriff_ora
            dz.load_oracle_abgleich(4)
        End If
        Exit Sub
L0:
        MsgBox(Err.Description)
    End Sub

    Private Sub txt_gebdat_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_gebdat.DoubleClick
        txt_gebdat.Text = Nothing
    End Sub

    Private Sub txt_gebdat_LostFocus(sender As Object, e As EventArgs) Handles txt_gebdat.LostFocus
        ' Replaces the typed birth date with the result of test_datum whenever the field loses
        ' focus.
        txt_gebdat.Text = test_datum(txt_gebdat.Text)
    End Sub

    Private Sub txt_gebdat_TextChanged(sender As Object, e As EventArgs) Handles txt_gebdat.TextChanged
    End Sub

    ''' <summary>
    ''' Requires an EWO number, runs the mesodaten search with all fields and that number, and then
    ''' fills the database grid by EWO number.
    ''' </summary>
    Private Sub btn_ewo_Click(sender As Object, e As EventArgs) Handles btn_ewo.Click
        If nns(txt_ewonr.Text) = "" Then
            MsgBox("Sie müssen eine EWO-Nr eintragen", MsgBoxStyle.Critical, "Angabe fehlt")
            Me.txt_ewonr.Select()
            Exit Sub
        End If
        Dim meso = New mesodaten

        ' When meso_suchgrund is set, the user, file reference and reason from the form are
        ' written to the global settings before the search call.
        If g_mesoeinstellungen.meso_suchgrund = True Then
            g_mesoeinstellungen.meso_verfahrensnutzer = Me.txt_nutzer.Text
            g_mesoeinstellungen.meso_aktenzeichen = Me.txt_akte.Text
            g_mesoeinstellungen.meso_abfragegrund = Me.txt_grund.Text
        End If

        meso.SuchePersonen(Me.txt_ort.Text, Me.txt_strasse.Text, Me.txt_nname.Text, Me.txt_vname.Text, Me.txt_gebdat.Text, Me.txt_hsnr.Text, 2, txt_ewonr.Text)
        wwplus_daten_ewo()
    End Sub

    Private Sub grid_wwplus_Click(sender As Object, e As EventArgs) Handles grid_wwplus.Click

    End Sub

    Private Sub txt_vname_DoubleClick(sender As Object, e As EventArgs) Handles txt_vname.DoubleClick
        txt_vname.Text = ""
    End Sub

    Private Sub txt_nname_DoubleClick(sender As Object, e As EventArgs) Handles txt_nname.DoubleClick
        txt_nname.Text = ""
    End Sub

    Private Sub txt_ort_DoubleClick(sender As Object, e As EventArgs) Handles txt_ort.DoubleClick
        txt_ort.Text = ""
    End Sub

    Private Sub txt_strasse_DoubleClick(sender As Object, e As EventArgs) Handles txt_strasse.DoubleClick
        txt_strasse.Text = ""
    End Sub

    Private Sub txt_hsnr_DoubleClick(sender As Object, e As EventArgs) Handles txt_hsnr.DoubleClick
        txt_hsnr.Text = ""
    End Sub

    Private Sub txt_ewonr_DoubleClick(ByVal sender As Object, e As EventArgs) Handles txt_ewonr.DoubleClick
        txt_ewonr.Text = ""
    End Sub

    ''' <summary>
    ''' Clears only the search fields; the user, file reference and reason fields keep their values.
    ''' </summary>
    Private Sub btn_leer_Click(sender As Object, e As EventArgs) Handles btn_leer.Click
        txt_strasse.Text = ""
        txt_ewonr.Text = ""
        txt_hsnr.Text = ""
        txt_ort.Text = ""
        txt_gebdat.Text = ""
        txt_nname.Text = ""
        txt_vname.Text = ""
        txt_nname.Select()
    End Sub

    Private Sub grid_wwplus_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grid_wwplus.CellContentClick

    End Sub

    ''' <summary>
    ''' Copies the selected grid row back into the search fields. On Error Resume Next lets the
    ''' remaining assignments run when one cell value cannot be converted.
    ''' </summary>
    Private Sub grid_wwplus_DoubleClick(sender As Object, e As EventArgs) Handles grid_wwplus.DoubleClick
        On Error Resume Next

        If Me.grid_wwplus.Rows.Count = 0 Then
            Exit Sub
        End If

        If Me.grid_wwplus.SelectedRows.Count = 0 Then
            Exit Sub
        End If

        Me.txt_nname.Text = Me.grid_wwplus.SelectedRows(0).Cells(1).Value
        Me.txt_vname.Text = Me.grid_wwplus.SelectedRows(0).Cells(2).Value
        ' Cell 6 (PLZ) has no matching text field and is skipped. The EWO-ID in cell 0 goes
        ' through nns.
        Me.txt_gebdat.Text = Me.grid_wwplus.SelectedRows(0).Cells(3).Value
        Me.txt_strasse.Text = Me.grid_wwplus.SelectedRows(0).Cells(4).Value
        Me.txt_hsnr.Text = Me.grid_wwplus.SelectedRows(0).Cells(5).Value
        Me.txt_ort.Text = Me.grid_wwplus.SelectedRows(0).Cells(7).Value
        Me.txt_ewonr.Text = nns(Me.grid_wwplus.SelectedRows(0).Cells(0).Value)

    End Sub


    ''' <summary>
    ''' Removes the EWO number of the selected person by setting ewo to null for that Pnr, then
    ''' refreshes the grid with the free search.
    ''' </summary>
    Private Sub btn_ewo_weg_Click(sender As Object, e As EventArgs) Handles btn_ewo_weg.Click
        Dim pid As Integer, zeile As String

        ' The confirmation is asked before the selection is checked, so answering Yes can still
        ' end in a missing-selection message.
        Dim fb = MsgBox("Wollen Sie diese EWO-Nr wirklich löschen?", vbQuestion + vbYesNo, "Löschbestätigung EWO-Nr")
        If fb = vbNo Then Exit Sub


        If Me.grid_wwplus.Rows.Count = 0 Then
            MsgBox("Keine Person aus WWPLUS gewählt!", MsgBoxStyle.Critical, "Löschen nicht möglich")
            Exit Sub
        End If

        If Me.grid_wwplus.SelectedRows.Count = 0 Then
            MsgBox("Keine Person aus WWPLUS gewählt!", MsgBoxStyle.Critical, "Angabe fehlt")
            Exit Sub
        End If
        ' Assigning to an Integer converts the Pnr cell. This handler has no error handler, so a
        ' non-numeric value raises an exception here.
        pid = grid_wwplus.SelectedRows(0).Cells(13).Value

        If g_dbeinstellungen.dbart = 1 Then
            Dim dz As New Datenzugriff
            zeile = "update person set ewo=null where pnr=" & pid
            dz.schreibe_sql(zeile)
        Else
            Dim dz As New datenzugriff_ora
            zeile = "update person set ewo=null where pnr=" & pid
            dz.schreibe_sql(zeile)
        End If


        wwplus_daten()
    End Sub

    Private Sub GridMeso_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridMeso.CellContentClick

    End Sub

    ''' <summary>
    ''' Clicking a row in the mesodaten grid puts its first cell into the EWO number field, which
    ''' btn_update_Click then writes to the selected database person.
    ''' </summary>
    Private Sub GridMeso_MouseClick(sender As Object, e As MouseEventArgs) Handles GridMeso.MouseClick
        If Me.GridMeso.SelectedRows.Count = 0 Then Exit Sub
        txt_ewonr.Text = Me.GridMeso.SelectedRows(0).Cells(0).Value
    End Sub

    ''' <summary>
    ''' Clears only the birth date and first name, so a search can be widened while keeping name and
    ''' address.
    ''' </summary>
    Private Sub btn_leer_ang_Click(sender As Object, e As EventArgs) Handles btn_leer_ang.Click
        Me.txt_gebdat.Text = ""
        Me.txt_vname.Text = ""
    End Sub
End Class
