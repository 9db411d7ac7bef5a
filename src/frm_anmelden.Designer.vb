<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_anmelden
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txt_user = New System.Windows.Forms.TextBox()
        Me.txt_user_64 = New System.Windows.Forms.TextBox()
        Me.txt_pwd = New System.Windows.Forms.TextBox()
        Me.txt_pwd_64 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btn_anmelden = New System.Windows.Forms.Button()
        Me.txt_meldung = New System.Windows.Forms.RichTextBox()
        Me.btn_1 = New System.Windows.Forms.Button()
        Me.btn_einfach = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ktr_allenamen = New System.Windows.Forms.CheckBox()
        Me.ktr_like_strasse = New System.Windows.Forms.CheckBox()
        Me.ktr_like_name = New System.Windows.Forms.CheckBox()
        Me.ktr_like_vname = New System.Windows.Forms.CheckBox()
        Me.ktr_allevnamen = New System.Windows.Forms.CheckBox()
        Me.ktr_alle_whg = New System.Windows.Forms.CheckBox()
        Me.ktr_hsnr = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ktr_likeOrt = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_mandant = New System.Windows.Forms.TextBox()
        Me.btn_ende = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt_su_vname = New System.Windows.Forms.TextBox()
        Me.txt_su_name = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txt_su_strasse = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txt_ewoid = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txt_su_plz = New System.Windows.Forms.TextBox()
        Me.txt_su_ort = New System.Windows.Forms.TextBox()
        Me.ktr_alleNamen_use = New System.Windows.Forms.CheckBox()
        Me.ktr_like_vname_use = New System.Windows.Forms.CheckBox()
        Me.ktr_likeOrt_use = New System.Windows.Forms.CheckBox()
        Me.ktr_like_strasse_use = New System.Windows.Forms.CheckBox()
        Me.ktr_like_name_use = New System.Windows.Forms.CheckBox()
        Me.ktr_hsnr_use = New System.Windows.Forms.CheckBox()
        Me.ktr_alle_whg_use = New System.Windows.Forms.CheckBox()
        Me.ktr_allevnamen_use = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txt_su_hnr = New System.Windows.Forms.TextBox()
        Me.Version = New System.Windows.Forms.Label()
        Me.btn_whg = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txt_grund_abfrage = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txt_akz = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txt_verfahrensnutzer = New System.Windows.Forms.TextBox()
        Me.btn_ini_schreiben = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txt_user
        '
        Me.txt_user.Location = New System.Drawing.Point(109, 21)
        Me.txt_user.Name = "txt_user"
        Me.txt_user.Size = New System.Drawing.Size(164, 20)
        Me.txt_user.TabIndex = 0
        '
        'txt_user_64
        '
        Me.txt_user_64.Location = New System.Drawing.Point(358, 25)
        Me.txt_user_64.Name = "txt_user_64"
        Me.txt_user_64.Size = New System.Drawing.Size(158, 20)
        Me.txt_user_64.TabIndex = 1
        '
        'txt_pwd
        '
        Me.txt_pwd.Location = New System.Drawing.Point(109, 47)
        Me.txt_pwd.Name = "txt_pwd"
        Me.txt_pwd.Size = New System.Drawing.Size(164, 20)
        Me.txt_pwd.TabIndex = 2
        '
        'txt_pwd_64
        '
        Me.txt_pwd_64.Location = New System.Drawing.Point(358, 51)
        Me.txt_pwd_64.Name = "txt_pwd_64"
        Me.txt_pwd_64.Size = New System.Drawing.Size(158, 20)
        Me.txt_pwd_64.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(33, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "EWO Nutzer"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(294, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "PWD 64"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(289, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Nutzer 64"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(60, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "PWD"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(64, 582)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Meldung"
        '
        'btn_anmelden
        '
        Me.btn_anmelden.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btn_anmelden.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_anmelden.ForeColor = System.Drawing.Color.DarkGreen
        Me.btn_anmelden.Location = New System.Drawing.Point(176, 488)
        Me.btn_anmelden.Name = "btn_anmelden"
        Me.btn_anmelden.Size = New System.Drawing.Size(182, 46)
        Me.btn_anmelden.TabIndex = 11
        Me.btn_anmelden.Text = "Mandant (geht ohne Anmeldung)"
        Me.btn_anmelden.UseVisualStyleBackColor = False
        '
        'txt_meldung
        '
        Me.txt_meldung.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_meldung.Location = New System.Drawing.Point(12, 619)
        Me.txt_meldung.Name = "txt_meldung"
        Me.txt_meldung.Size = New System.Drawing.Size(930, 135)
        Me.txt_meldung.TabIndex = 12
        Me.txt_meldung.Text = ""
        '
        'btn_1
        '
        Me.btn_1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_1.Location = New System.Drawing.Point(176, 545)
        Me.btn_1.Name = "btn_1"
        Me.btn_1.Size = New System.Drawing.Size(182, 46)
        Me.btn_1.TabIndex = 18
        Me.btn_1.Text = "Strassen (nur Mandant nötig)"
        Me.btn_1.UseVisualStyleBackColor = True
        '
        'btn_einfach
        '
        Me.btn_einfach.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btn_einfach.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_einfach.Location = New System.Drawing.Point(786, 540)
        Me.btn_einfach.Name = "btn_einfach"
        Me.btn_einfach.Size = New System.Drawing.Size(156, 46)
        Me.btn_einfach.TabIndex = 21
        Me.btn_einfach.Text = "Personen (alle Mussfelder)"
        Me.btn_einfach.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(327, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(468, 30)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Gibt an, ob der angegebene Name in allen vorhandenen Namen gesucht werden soll. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dazu zählen aktuelle Namen, Geburts" &
    "namen, fühere und weitere Namen. "
        '
        'ktr_allenamen
        '
        Me.ktr_allenamen.AutoSize = True
        Me.ktr_allenamen.Location = New System.Drawing.Point(176, 120)
        Me.ktr_allenamen.Name = "ktr_allenamen"
        Me.ktr_allenamen.Size = New System.Drawing.Size(76, 17)
        Me.ktr_allenamen.TabIndex = 25
        Me.ktr_allenamen.Text = "alleNamen"
        Me.ktr_allenamen.UseVisualStyleBackColor = True
        '
        'ktr_like_strasse
        '
        Me.ktr_like_strasse.AutoSize = True
        Me.ktr_like_strasse.Location = New System.Drawing.Point(176, 357)
        Me.ktr_like_strasse.Name = "ktr_like_strasse"
        Me.ktr_like_strasse.Size = New System.Drawing.Size(80, 17)
        Me.ktr_like_strasse.TabIndex = 26
        Me.ktr_like_strasse.Text = "likeStrasse "
        Me.ktr_like_strasse.UseVisualStyleBackColor = True
        '
        'ktr_like_name
        '
        Me.ktr_like_name.AutoSize = True
        Me.ktr_like_name.Location = New System.Drawing.Point(176, 310)
        Me.ktr_like_name.Name = "ktr_like_name"
        Me.ktr_like_name.Size = New System.Drawing.Size(73, 17)
        Me.ktr_like_name.TabIndex = 27
        Me.ktr_like_name.Text = "likeName "
        Me.ktr_like_name.UseVisualStyleBackColor = True
        '
        'ktr_like_vname
        '
        Me.ktr_like_vname.AutoSize = True
        Me.ktr_like_vname.Location = New System.Drawing.Point(176, 431)
        Me.ktr_like_vname.Name = "ktr_like_vname"
        Me.ktr_like_vname.Size = New System.Drawing.Size(93, 17)
        Me.ktr_like_vname.TabIndex = 28
        Me.ktr_like_vname.Text = "likeVornamen "
        Me.ktr_like_vname.UseVisualStyleBackColor = True
        '
        'ktr_allevnamen
        '
        Me.ktr_allevnamen.AutoSize = True
        Me.ktr_allevnamen.Location = New System.Drawing.Point(176, 172)
        Me.ktr_allevnamen.Name = "ktr_allevnamen"
        Me.ktr_allevnamen.Size = New System.Drawing.Size(90, 17)
        Me.ktr_allevnamen.TabIndex = 29
        Me.ktr_allevnamen.Text = "alleVornamen"
        Me.ktr_allevnamen.UseVisualStyleBackColor = True
        '
        'ktr_alle_whg
        '
        Me.ktr_alle_whg.AutoSize = True
        Me.ktr_alle_whg.Location = New System.Drawing.Point(176, 224)
        Me.ktr_alle_whg.Name = "ktr_alle_whg"
        Me.ktr_alle_whg.Size = New System.Drawing.Size(145, 17)
        Me.ktr_alle_whg.TabIndex = 30
        Me.ktr_alle_whg.Text = "alleWohnungenInnerhalb"
        Me.ktr_alle_whg.UseVisualStyleBackColor = True
        '
        'ktr_hsnr
        '
        Me.ktr_hsnr.AutoSize = True
        Me.ktr_hsnr.Location = New System.Drawing.Point(176, 265)
        Me.ktr_hsnr.Name = "ktr_hsnr"
        Me.ktr_hsnr.Size = New System.Drawing.Size(89, 17)
        Me.ktr_hsnr.TabIndex = 31
        Me.ktr_hsnr.Text = "hausnummer "
        Me.ktr_hsnr.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(327, 163)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(546, 30)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "Gibt an, ob der angegebene Rufname in allen vorhandenen Vornamen gesucht werden so" &
    "ll. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dazu zählen der aktuelle Rufname, frühere Rufnamen, der aktuelle Vorname und frühere Vorn" &
    "amen."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(327, 224)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(522, 30)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "Gibt an, ob in allen Wohnungen innerhalb (Hauptwohnung, Nebenwohnungen) gesucht we" &
    "rden" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " soll. Sonst wird nur in der aktuellsten Wohnung innerhalb gesucht."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(327, 265)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(360, 30)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "Die Hausnummer. Bitte beachten: 0 ist eine gültige Hausnummer. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Geben Sie -1, wenn ohne Hausnummer ge" &
    "sucht werden soll."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(327, 310)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(456, 30)
        Me.Label13.TabIndex = 35
        Me.Label13.Text = "Gibt an, ob eine Jokersuche beim angegebenen Ortsnamen verwendet werden soll. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wenn" &
    " ja, genügt die Angabe der Anfangsbuchstaben des Ortes."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(329, 357)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(474, 30)
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "Gibt an, ob eine Jokersuche beim angegebenen Straßennamen verwendet werden soll. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wen" &
    "n ja, genügt die Angabe des Anfangsbuchstaben der Straße."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(327, 431)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(444, 30)
        Me.Label15.TabIndex = 37
        Me.Label15.Text = "Gibt an, ob eine Fragment für den Rufnamen verwednet werden soll. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wenn ja, müssen nur die Anfan" &
    "gsbuchstaben des Rufnamens angegeben werden"
        '
        'ktr_likeOrt
        '
        Me.ktr_likeOrt.AutoSize = True
        Me.ktr_likeOrt.Location = New System.Drawing.Point(176, 394)
        Me.ktr_likeOrt.Name = "ktr_likeOrt"
        Me.ktr_likeOrt.Size = New System.Drawing.Size(59, 17)
        Me.ktr_likeOrt.TabIndex = 38
        Me.ktr_likeOrt.Text = "likeOrt "
        Me.ktr_likeOrt.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(339, 418)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(456, 30)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "Gibt an, ob eine Jokersuche beim angegebenen Ortsnamen verwendet werden soll. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wenn" &
    " ja, genügt die Angabe der Anfangsbuchstaben des Ortes"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(579, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "Mandant"
        '
        'txt_mandant
        '
        Me.txt_mandant.Location = New System.Drawing.Point(634, 28)
        Me.txt_mandant.Name = "txt_mandant"
        Me.txt_mandant.Size = New System.Drawing.Size(111, 20)
        Me.txt_mandant.TabIndex = 40
        '
        'btn_ende
        '
        Me.btn_ende.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btn_ende.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ende.Location = New System.Drawing.Point(786, 14)
        Me.btn_ende.Name = "btn_ende"
        Me.btn_ende.Size = New System.Drawing.Size(156, 46)
        Me.btn_ende.TabIndex = 42
        Me.btn_ende.Text = "Beenden"
        Me.btn_ende.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(372, 491)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 13)
        Me.Label9.TabIndex = 46
        Me.Label9.Text = "Name"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(372, 514)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(49, 13)
        Me.Label16.TabIndex = 45
        Me.Label16.Text = "Vorname"
        '
        'txt_su_vname
        '
        Me.txt_su_vname.Location = New System.Drawing.Point(441, 511)
        Me.txt_su_vname.Name = "txt_su_vname"
        Me.txt_su_vname.Size = New System.Drawing.Size(158, 20)
        Me.txt_su_vname.TabIndex = 44
        '
        'txt_su_name
        '
        Me.txt_su_name.Location = New System.Drawing.Point(441, 488)
        Me.txt_su_name.Name = "txt_su_name"
        Me.txt_su_name.Size = New System.Drawing.Size(158, 20)
        Me.txt_su_name.TabIndex = 43
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(372, 540)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(42, 13)
        Me.Label17.TabIndex = 48
        Me.Label17.Text = "Strasse"
        '
        'txt_su_strasse
        '
        Me.txt_su_strasse.Location = New System.Drawing.Point(441, 537)
        Me.txt_su_strasse.Name = "txt_su_strasse"
        Me.txt_su_strasse.Size = New System.Drawing.Size(158, 20)
        Me.txt_su_strasse.TabIndex = 47
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(372, 566)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(42, 13)
        Me.Label18.TabIndex = 50
        Me.Label18.Text = "Ewo-ID"
        '
        'txt_ewoid
        '
        Me.txt_ewoid.Location = New System.Drawing.Point(441, 563)
        Me.txt_ewoid.Name = "txt_ewoid"
        Me.txt_ewoid.Size = New System.Drawing.Size(326, 20)
        Me.txt_ewoid.TabIndex = 49
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(629, 494)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(21, 13)
        Me.Label19.TabIndex = 54
        Me.Label19.Text = "Ort"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(629, 517)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(27, 13)
        Me.Label20.TabIndex = 53
        Me.Label20.Text = "PLZ"
        '
        'txt_su_plz
        '
        Me.txt_su_plz.Location = New System.Drawing.Point(698, 514)
        Me.txt_su_plz.Name = "txt_su_plz"
        Me.txt_su_plz.Size = New System.Drawing.Size(158, 20)
        Me.txt_su_plz.TabIndex = 52
        '
        'txt_su_ort
        '
        Me.txt_su_ort.Location = New System.Drawing.Point(698, 491)
        Me.txt_su_ort.Name = "txt_su_ort"
        Me.txt_su_ort.Size = New System.Drawing.Size(158, 20)
        Me.txt_su_ort.TabIndex = 51
        '
        'ktr_alleNamen_use
        '
        Me.ktr_alleNamen_use.AutoSize = True
        Me.ktr_alleNamen_use.ForeColor = System.Drawing.Color.OrangeRed
        Me.ktr_alleNamen_use.Location = New System.Drawing.Point(36, 120)
        Me.ktr_alleNamen_use.Name = "ktr_alleNamen_use"
        Me.ktr_alleNamen_use.Size = New System.Drawing.Size(101, 17)
        Me.ktr_alleNamen_use.TabIndex = 55
        Me.ktr_alleNamen_use.Text = "berücksichtigen"
        Me.ktr_alleNamen_use.UseVisualStyleBackColor = True
        '
        'ktr_like_vname_use
        '
        Me.ktr_like_vname_use.AutoSize = True
        Me.ktr_like_vname_use.ForeColor = System.Drawing.Color.OrangeRed
        Me.ktr_like_vname_use.Location = New System.Drawing.Point(36, 431)
        Me.ktr_like_vname_use.Name = "ktr_like_vname_use"
        Me.ktr_like_vname_use.Size = New System.Drawing.Size(101, 17)
        Me.ktr_like_vname_use.TabIndex = 57
        Me.ktr_like_vname_use.Text = "berücksichtigen"
        Me.ktr_like_vname_use.UseVisualStyleBackColor = True
        '
        'ktr_likeOrt_use
        '
        Me.ktr_likeOrt_use.AutoSize = True
        Me.ktr_likeOrt_use.ForeColor = System.Drawing.Color.OrangeRed
        Me.ktr_likeOrt_use.Location = New System.Drawing.Point(36, 394)
        Me.ktr_likeOrt_use.Name = "ktr_likeOrt_use"
        Me.ktr_likeOrt_use.Size = New System.Drawing.Size(101, 17)
        Me.ktr_likeOrt_use.TabIndex = 58
        Me.ktr_likeOrt_use.Text = "berücksichtigen"
        Me.ktr_likeOrt_use.UseVisualStyleBackColor = True
        '
        'ktr_like_strasse_use
        '
        Me.ktr_like_strasse_use.AutoSize = True
        Me.ktr_like_strasse_use.ForeColor = System.Drawing.Color.OrangeRed
        Me.ktr_like_strasse_use.Location = New System.Drawing.Point(36, 357)
        Me.ktr_like_strasse_use.Name = "ktr_like_strasse_use"
        Me.ktr_like_strasse_use.Size = New System.Drawing.Size(101, 17)
        Me.ktr_like_strasse_use.TabIndex = 59
        Me.ktr_like_strasse_use.Text = "berücksichtigen"
        Me.ktr_like_strasse_use.UseVisualStyleBackColor = True
        '
        'ktr_like_name_use
        '
        Me.ktr_like_name_use.AutoSize = True
        Me.ktr_like_name_use.ForeColor = System.Drawing.Color.OrangeRed
        Me.ktr_like_name_use.Location = New System.Drawing.Point(36, 310)
        Me.ktr_like_name_use.Name = "ktr_like_name_use"
        Me.ktr_like_name_use.Size = New System.Drawing.Size(101, 17)
        Me.ktr_like_name_use.TabIndex = 60
        Me.ktr_like_name_use.Text = "berücksichtigen"
        Me.ktr_like_name_use.UseVisualStyleBackColor = True
        '
        'ktr_hsnr_use
        '
        Me.ktr_hsnr_use.AutoSize = True
        Me.ktr_hsnr_use.ForeColor = System.Drawing.Color.OrangeRed
        Me.ktr_hsnr_use.Location = New System.Drawing.Point(36, 265)
        Me.ktr_hsnr_use.Name = "ktr_hsnr_use"
        Me.ktr_hsnr_use.Size = New System.Drawing.Size(101, 17)
        Me.ktr_hsnr_use.TabIndex = 61
        Me.ktr_hsnr_use.Text = "berücksichtigen"
        Me.ktr_hsnr_use.UseVisualStyleBackColor = True
        '
        'ktr_alle_whg_use
        '
        Me.ktr_alle_whg_use.AutoSize = True
        Me.ktr_alle_whg_use.ForeColor = System.Drawing.Color.OrangeRed
        Me.ktr_alle_whg_use.Location = New System.Drawing.Point(36, 224)
        Me.ktr_alle_whg_use.Name = "ktr_alle_whg_use"
        Me.ktr_alle_whg_use.Size = New System.Drawing.Size(101, 17)
        Me.ktr_alle_whg_use.TabIndex = 62
        Me.ktr_alle_whg_use.Text = "berücksichtigen"
        Me.ktr_alle_whg_use.UseVisualStyleBackColor = True
        '
        'ktr_allevnamen_use
        '
        Me.ktr_allevnamen_use.AutoSize = True
        Me.ktr_allevnamen_use.ForeColor = System.Drawing.Color.OrangeRed
        Me.ktr_allevnamen_use.Location = New System.Drawing.Point(36, 172)
        Me.ktr_allevnamen_use.Name = "ktr_allevnamen_use"
        Me.ktr_allevnamen_use.Size = New System.Drawing.Size(101, 17)
        Me.ktr_allevnamen_use.TabIndex = 63
        Me.ktr_allevnamen_use.Text = "berücksichtigen"
        Me.ktr_allevnamen_use.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(629, 540)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(27, 13)
        Me.Label21.TabIndex = 64
        Me.Label21.Text = "Hnr."
        '
        'txt_su_hnr
        '
        Me.txt_su_hnr.Location = New System.Drawing.Point(698, 537)
        Me.txt_su_hnr.Name = "txt_su_hnr"
        Me.txt_su_hnr.Size = New System.Drawing.Size(69, 20)
        Me.txt_su_hnr.TabIndex = 65
        '
        'Version
        '
        Me.Version.AutoSize = True
        Me.Version.Location = New System.Drawing.Point(33, 0)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(42, 13)
        Me.Version.TabIndex = 66
        Me.Version.Text = "Version"
        '
        'btn_whg
        '
        Me.btn_whg.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btn_whg.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_whg.Location = New System.Drawing.Point(14, 485)
        Me.btn_whg.Name = "btn_whg"
        Me.btn_whg.Size = New System.Drawing.Size(156, 46)
        Me.btn_whg.TabIndex = 67
        Me.btn_whg.Text = "WHG suchen"
        Me.btn_whg.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(280, 86)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 13)
        Me.Label22.TabIndex = 69
        Me.Label22.Text = "Aktenzeichen"
        '
        'txt_grund_abfrage
        '
        Me.txt_grund_abfrage.Location = New System.Drawing.Point(632, 82)
        Me.txt_grund_abfrage.Name = "txt_grund_abfrage"
        Me.txt_grund_abfrage.Size = New System.Drawing.Size(310, 20)
        Me.txt_grund_abfrage.TabIndex = 68
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(550, 89)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(76, 13)
        Me.Label23.TabIndex = 71
        Me.Label23.Text = "Grund Abfrage"
        '
        'txt_akz
        '
        Me.txt_akz.Location = New System.Drawing.Point(358, 82)
        Me.txt_akz.Name = "txt_akz"
        Me.txt_akz.Size = New System.Drawing.Size(158, 20)
        Me.txt_akz.TabIndex = 70
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(9, 83)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(100, 14)
        Me.Label24.TabIndex = 73
        Me.Label24.Text = "Verfahrensnutzer"
        '
        'txt_verfahrensnutzer
        '
        Me.txt_verfahrensnutzer.Location = New System.Drawing.Point(109, 82)
        Me.txt_verfahrensnutzer.Name = "txt_verfahrensnutzer"
        Me.txt_verfahrensnutzer.Size = New System.Drawing.Size(160, 20)
        Me.txt_verfahrensnutzer.TabIndex = 72
        '
        'btn_ini_schreiben
        '
        Me.btn_ini_schreiben.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btn_ini_schreiben.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ini_schreiben.Location = New System.Drawing.Point(786, 431)
        Me.btn_ini_schreiben.Name = "btn_ini_schreiben"
        Me.btn_ini_schreiben.Size = New System.Drawing.Size(156, 46)
        Me.btn_ini_schreiben.TabIndex = 74
        Me.btn_ini_schreiben.Text = "ini Schreiben"
        Me.btn_ini_schreiben.UseVisualStyleBackColor = False
        '
        'frm_anmelden
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(954, 776)
        Me.Controls.Add(Me.btn_ini_schreiben)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.txt_verfahrensnutzer)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txt_akz)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.txt_grund_abfrage)
        Me.Controls.Add(Me.btn_whg)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.txt_su_hnr)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.ktr_allevnamen_use)
        Me.Controls.Add(Me.ktr_alle_whg_use)
        Me.Controls.Add(Me.ktr_hsnr_use)
        Me.Controls.Add(Me.ktr_like_name_use)
        Me.Controls.Add(Me.ktr_like_strasse_use)
        Me.Controls.Add(Me.ktr_likeOrt_use)
        Me.Controls.Add(Me.ktr_like_vname_use)
        Me.Controls.Add(Me.ktr_alleNamen_use)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txt_su_plz)
        Me.Controls.Add(Me.txt_su_ort)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txt_ewoid)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txt_su_strasse)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txt_su_vname)
        Me.Controls.Add(Me.txt_su_name)
        Me.Controls.Add(Me.btn_ende)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_mandant)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ktr_likeOrt)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ktr_hsnr)
        Me.Controls.Add(Me.ktr_alle_whg)
        Me.Controls.Add(Me.ktr_allevnamen)
        Me.Controls.Add(Me.ktr_like_vname)
        Me.Controls.Add(Me.ktr_like_name)
        Me.Controls.Add(Me.ktr_like_strasse)
        Me.Controls.Add(Me.ktr_allenamen)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btn_einfach)
        Me.Controls.Add(Me.btn_1)
        Me.Controls.Add(Me.txt_meldung)
        Me.Controls.Add(Me.btn_anmelden)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_pwd_64)
        Me.Controls.Add(Me.txt_pwd)
        Me.Controls.Add(Me.txt_user_64)
        Me.Controls.Add(Me.txt_user)
        Me.Name = "frm_anmelden"
        Me.Text = "Anmeldung EWO"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_user As System.Windows.Forms.TextBox
    Friend WithEvents txt_user_64 As System.Windows.Forms.TextBox
    Friend WithEvents txt_pwd As System.Windows.Forms.TextBox
    Friend WithEvents txt_pwd_64 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btn_anmelden As System.Windows.Forms.Button
    Friend WithEvents txt_meldung As System.Windows.Forms.RichTextBox
    Friend WithEvents btn_1 As System.Windows.Forms.Button
    Friend WithEvents btn_einfach As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ktr_allenamen As System.Windows.Forms.CheckBox
    Friend WithEvents ktr_like_strasse As System.Windows.Forms.CheckBox
    Friend WithEvents ktr_like_name As System.Windows.Forms.CheckBox
    Friend WithEvents ktr_like_vname As System.Windows.Forms.CheckBox
    Friend WithEvents ktr_allevnamen As System.Windows.Forms.CheckBox
    Friend WithEvents ktr_alle_whg As System.Windows.Forms.CheckBox
    Friend WithEvents ktr_hsnr As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ktr_likeOrt As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_mandant As System.Windows.Forms.TextBox
    Friend WithEvents btn_ende As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txt_su_vname As System.Windows.Forms.TextBox
    Friend WithEvents txt_su_name As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txt_su_strasse As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txt_ewoid As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txt_su_plz As System.Windows.Forms.TextBox
    Friend WithEvents txt_su_ort As System.Windows.Forms.TextBox
    Friend WithEvents ktr_alleNamen_use As System.Windows.Forms.CheckBox
    Friend WithEvents ktr_like_vname_use As System.Windows.Forms.CheckBox
    Friend WithEvents ktr_likeOrt_use As System.Windows.Forms.CheckBox
    Friend WithEvents ktr_like_strasse_use As System.Windows.Forms.CheckBox
    Friend WithEvents ktr_like_name_use As System.Windows.Forms.CheckBox
    Friend WithEvents ktr_hsnr_use As System.Windows.Forms.CheckBox
    Friend WithEvents ktr_alle_whg_use As System.Windows.Forms.CheckBox
    Friend WithEvents ktr_allevnamen_use As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txt_su_hnr As System.Windows.Forms.TextBox
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents btn_whg As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txt_grund_abfrage As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txt_akz As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txt_verfahrensnutzer As System.Windows.Forms.TextBox
    Friend WithEvents btn_ini_schreiben As System.Windows.Forms.Button
End Class
