''' <summary>
''' Module 1: register search for a new file. mesodaten fills grid1, txt_status and Grid_Adresse
''' of this form's default instance (zielform 1).
''' </summary>
Public Class frm_person_suche

    Private Sub frm_person_suche_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Version.Text = VersionsDatum
        If g_dbeinstellungen.dbart = 1 Then
            Dim dz As New Datenzugriff
            dz.load_mssql_abgleich(5)
        Else
            Dim dz As New datenzugriff_ora
            dz.load_oracle_abgleich(5)
        End If
    End Sub

    Private Sub frm_person_suche_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        End
    End Sub

    Private Sub btn_fzu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_fzu.Click
        End
    End Sub

    ''' <summary>
    ''' Requester, file reference and reason go into the settings that mesodaten sends, only when
    ''' the search reason is switched on.
    ''' </summary>
    Private Sub suchgrund_setzen()
        If g_mesoeinstellungen.meso_suchgrund = True Then
            g_mesoeinstellungen.meso_verfahrensnutzer = Me.txt_nutzer.Text
            g_mesoeinstellungen.meso_aktenzeichen = Me.txt_akte.Text
            g_mesoeinstellungen.meso_abfragegrund = Me.txt_grund.Text
        End If
    End Sub

    Private Sub btn_suchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_suchen.Click
        If nns(Me.txt_nname.Text) = "" Then
            MsgBox("Sie müssen einen Nachnamen eintragen!", MsgBoxStyle.Critical, "Angabe fehlt")
            Me.txt_nname.Select()
            Exit Sub
        End If
        suchgrund_setzen()
        Dim meso = New mesodaten
        meso.SuchePersonen(Me.txt_ort.Text, Me.txt_strasse.Text, Me.txt_nname.Text, Me.txt_vname.Text, Me.txt_gebdat.Text, Me.txt_hsnr.Text, 1, "")
    End Sub

    Private Sub btn_ewo_Click(sender As Object, e As EventArgs) Handles btn_ewo.Click
        If nns(txt_ewonr.Text) = "" Then
            MsgBox("Sie müssen eine EWO-Nr eintragen", MsgBoxStyle.Critical, "Angabe fehlt")
            Me.txt_ewonr.Select()
            Exit Sub
        End If
        suchgrund_setzen()
        Dim meso = New mesodaten
        meso.SuchePersonEwonr(txt_ewonr.Text, 1)
    End Sub

    ''' <summary>
    ''' A click on a person's row lists that person's addresses (EWO-ID in column 0).
    ''' </summary>
    Private Sub grid1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grid1.CellClick
        If e.RowIndex < 0 Then Exit Sub
        suchgrund_setzen()
        Dim meso = New mesodaten
        meso.SucheAdressen(nns(Me.grid1.Rows(e.RowIndex).Cells(0).Value), 1)
    End Sub
End Class
