''' <summary>
''' Runs a data match through one of two database back ends, picked by g_dbeinstellungen.dbart (1
''' uses Datenzugriff, other values datenzugriff_ora), and shows the result in lbl_fertig. The match
''' button first copies user, file number and reason into g_mesoeinstellungen when meso_suchgrund is
''' set, then passes txt_suche to the back end. Timer1 is stopped during the run and restarted
''' afterwards to blink the result.
''' </summary>
Public Class frm_Daten_abgleich

    Private Sub btn_fzu_Click(sender As Object, e As EventArgs) Handles btn_fzu.Click
        ' Stops the timer, then End terminates the whole application, not only this form.
        Timer1.Enabled = False
        End
    End Sub

    Private Sub btn_abgleich_Click(sender As Object, e As EventArgs) Handles btn_abgleich.Click
        Timer1.Enabled = False
        ' Hiding the label keeps the previous result from showing while the match runs.
        lbl_fertig.Visible = False

        ' Otherwise the earlier global values stay unchanged.
        If g_mesoeinstellungen.meso_suchgrund = True Then
            g_mesoeinstellungen.meso_verfahrensnutzer = txt_nutzer.Text
            g_mesoeinstellungen.meso_aktenzeichen = txt_akte.Text
            g_mesoeinstellungen.meso_abfragegrund = txt_grund.Text
        End If


        If g_dbeinstellungen.dbart = 1 Then
            Dim d_zugriff As New Datenzugriff
            If d_zugriff.abgleich_meso(txt_suche.Text) = False Then
                lbl_fertig.Text = "Es sind Fehler aufgetreten"
            Else
                lbl_fertig.Text = "Abgleich beendet"
            End If
        Else
            Dim d_zugriff As New datenzugriff_ora
            If d_zugriff.abgleich_meso_ora(txt_suche.Text) = False Then
                lbl_fertig.Text = "Es sind Fehler aufgetreten"
            Else
                lbl_fertig.Text = "Abgleich beendet"
            End If

        End If


        Timer1.Enabled = True

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Flips visibility on each tick, so the label blinks at the timer interval.
        If lbl_fertig.Visible = False Then
            lbl_fertig.Visible = True
        Else
            lbl_fertig.Visible = False
        End If

        If InStr("meier", "'") > 0 Then
            MsgBox("ok")
        End If

    End Sub

    ''' <summary>
    ''' Closing the form also ends the application.
    ''' </summary>
    Private Sub frm_Daten_abgleich_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    Private Sub frm_Daten_abgleich_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        opt_ort.Checked = True
        opt_strasse.Checked = True
        Version.Text = VersionsDatum
        txt_akte.Text = "123"
        txt_grund.Text = "Abgleich"

        If g_dbeinstellungen.dbart = 1 Then
            Dim db_zugriff As New Datenzugriff

            db_zugriff.load_mssql_abgleich(3)

        Else
            Dim db_zugriff As New datenzugriff_ora

            db_zugriff.load_oracle_abgleich(3)

        End If

    End Sub
End Class
