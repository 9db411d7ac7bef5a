''' <summary>
''' Reads a packet size and, when meso_suchgrund is set, user, file reference and reason values,
''' then starts a sync through the MS SQL data class when g_dbeinstellungen.dbart is 1 and the
''' Oracle class otherwise. On load it fills defaults and calls the matching load routine for the
''' same database choice. Each timer tick flips lbl_fertig's visibility, which the sync button hides
''' first. Closing the form or pressing btn_fzu ends the whole application.
''' </summary>
Public Class abgleich_status
    Dim anzoem As Short
    Private Sub btn_abgleich_Click(sender As Object, e As EventArgs) Handles btn_abgleich.Click
        On Error GoTo L0

        Cursor.Current = Cursors.WaitCursor

        ' Zero stops the click. Above 99 the box is reset to 99 and the click also ends, so the
        ' user must click again.
        anzoem = nnz(txt_packet.Text)
        If anzoem = 0 Then
            MsgBox("Sie müssen die Packet Größe angeben!", MsgBoxStyle.Critical, "Angabe fehlt")
            txt_packet.Select()
            Exit Sub
        End If
        If anzoem > 99 Then
            MsgBox("max. Packet Größe = 99!", MsgBoxStyle.Critical, "Angabe zu groß")
            txt_packet.Text = 99
            txt_packet.Select()
            Exit Sub
        End If
        lbl_fertig.Visible = False

        Dim mesoproxy As System.Net.WebProxy

        ' The proxy becomes the process-wide default, built as host:port and bypassing local
        ' addresses. An empty setting leaves the existing default in place.
        If g_mesoeinstellungen.mesoproxy <> "" Then
            mesoproxy = New System.Net.WebProxy(g_mesoeinstellungen.mesoproxy & ":" & g_mesoeinstellungen.mesoport, True)
            System.Net.WebRequest.DefaultWebProxy = mesoproxy
        End If

        If g_mesoeinstellungen.meso_suchgrund Then
            g_mesoeinstellungen.meso_verfahrensnutzer = txt_nutzer.Text
            g_mesoeinstellungen.meso_aktenzeichen = txt_akte.Text
            g_mesoeinstellungen.meso_abfragegrund = txt_grund.Text
        End If

        If g_dbeinstellungen.dbart = 1 Then
            Dim dz As New Datenzugriff
            dz.abgleich_mssql(1)
        Else
            Dim dz As New datenzugriff_ora
            dz.abgleich_oracle(1)
        End If
        Exit Sub
' Any runtime error in this handler jumps here and only its message is shown.
L0:
        MsgBox(Err.Description)
    End Sub

    Private Sub btn_fzu_Click(sender As Object, e As EventArgs) Handles btn_fzu.Click
        ' End terminates the process at once, so nothing after this runs.
        Timer1.Enabled = False
        End
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If lbl_fertig.Visible = False Then
            lbl_fertig.Visible = True
        Else
            lbl_fertig.Visible = False
        End If

    End Sub


    Private Sub abgleich_status_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    Private Sub abgleich_status_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        btn_abgleich.Select()

        ' The packet size starts at 1 and the file reference and reason start with fixed sample
        ' values.
        txt_packet.Text = 1
        Version.Text = VersionsDatum

        txt_akte.Text = "123"
        txt_grund.Text = "Abgleich"

        If g_dbeinstellungen.dbart = 1 Then
            Dim dz As New Datenzugriff
            dz.load_mssql_abgleich(1)
        Else
            Dim dz As New datenzugriff_ora
            dz.load_oracle_abgleich(1)
        End If

    End Sub

End Class
