<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Daten_abgleich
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
        Me.components = New System.ComponentModel.Container()
        Me.txt_suche = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_person = New System.Windows.Forms.TextBox()
        Me.prg_bar = New System.Windows.Forms.ProgressBar()
        Me.btn_fzu = New System.Windows.Forms.Button()
        Me.btn_abgleich = New System.Windows.Forms.Button()
        Me.txt_status = New System.Windows.Forms.TextBox()
        Me.txt_anzds = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_treffer = New System.Windows.Forms.TextBox()
        Me.txt_aktds = New System.Windows.Forms.TextBox()
        Me.lbl_fertig = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.opt_ort = New System.Windows.Forms.CheckBox()
        Me.opt_strasse = New System.Windows.Forms.CheckBox()
        Me.Bild_Status = New System.Windows.Forms.PictureBox()
        Me.txt_ewotreffer = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Version = New System.Windows.Forms.Label()
        Me.ktr_alle_strassen = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_grund = New System.Windows.Forms.TextBox()
        Me.txt_akte = New System.Windows.Forms.TextBox()
        Me.txt_nutzer = New System.Windows.Forms.TextBox()
        CType(Me.Bild_Status, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txt_suche
        '
        Me.txt_suche.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_suche.Location = New System.Drawing.Point(300, 182)
        Me.txt_suche.Name = "txt_suche"
        Me.txt_suche.Size = New System.Drawing.Size(77, 23)
        Me.txt_suche.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(69, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(370, 18)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Abgleich über: Name, Rufname, Geb.-Datum"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(39, 182)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(249, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Hier können Sie einen Filter angeben"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(68, 236)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(220, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "aktuelle Person für den Abgleich"
        '
        'txt_person
        '
        Me.txt_person.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_person.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_person.ForeColor = System.Drawing.Color.Black
        Me.txt_person.Location = New System.Drawing.Point(136, 269)
        Me.txt_person.Name = "txt_person"
        Me.txt_person.ReadOnly = True
        Me.txt_person.Size = New System.Drawing.Size(507, 23)
        Me.txt_person.TabIndex = 4
        '
        'prg_bar
        '
        Me.prg_bar.Location = New System.Drawing.Point(71, 382)
        Me.prg_bar.Name = "prg_bar"
        Me.prg_bar.Size = New System.Drawing.Size(572, 23)
        Me.prg_bar.TabIndex = 5
        '
        'btn_fzu
        '
        Me.btn_fzu.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_fzu.Image = My.Resources.Resources.Close_2_icon_32
        Me.btn_fzu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_fzu.Location = New System.Drawing.Point(523, 21)
        Me.btn_fzu.Name = "btn_fzu"
        Me.btn_fzu.Size = New System.Drawing.Size(120, 45)
        Me.btn_fzu.TabIndex = 6
        Me.btn_fzu.Text = "Beenden"
        Me.btn_fzu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_fzu.UseVisualStyleBackColor = True
        '
        'btn_abgleich
        '
        Me.btn_abgleich.BackColor = System.Drawing.Color.MediumAquamarine
        Me.btn_abgleich.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_abgleich.ForeColor = System.Drawing.Color.Green
        Me.btn_abgleich.Image = My.Resources.Resources.edit_file_icon_32
        Me.btn_abgleich.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_abgleich.Location = New System.Drawing.Point(462, 425)
        Me.btn_abgleich.Name = "btn_abgleich"
        Me.btn_abgleich.Size = New System.Drawing.Size(181, 45)
        Me.btn_abgleich.TabIndex = 7
        Me.btn_abgleich.Text = "Abgleich starten"
        Me.btn_abgleich.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_abgleich.UseVisualStyleBackColor = False
        '
        'txt_status
        '
        Me.txt_status.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_status.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_status.ForeColor = System.Drawing.Color.Black
        Me.txt_status.Location = New System.Drawing.Point(71, 348)
        Me.txt_status.Name = "txt_status"
        Me.txt_status.ReadOnly = True
        Me.txt_status.Size = New System.Drawing.Size(572, 23)
        Me.txt_status.TabIndex = 8
        '
        'txt_anzds
        '
        Me.txt_anzds.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_anzds.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_anzds.ForeColor = System.Drawing.Color.Black
        Me.txt_anzds.Location = New System.Drawing.Point(300, 211)
        Me.txt_anzds.Name = "txt_anzds"
        Me.txt_anzds.ReadOnly = True
        Me.txt_anzds.Size = New System.Drawing.Size(77, 23)
        Me.txt_anzds.TabIndex = 9
        Me.txt_anzds.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(74, 214)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(214, 16)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Anzahl Datensätze für Abgleich"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label5.Location = New System.Drawing.Point(459, 214)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 16)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Anzahl Treffer:"
        '
        'txt_treffer
        '
        Me.txt_treffer.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_treffer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_treffer.ForeColor = System.Drawing.Color.Teal
        Me.txt_treffer.Location = New System.Drawing.Point(566, 214)
        Me.txt_treffer.Name = "txt_treffer"
        Me.txt_treffer.ReadOnly = True
        Me.txt_treffer.Size = New System.Drawing.Size(77, 23)
        Me.txt_treffer.TabIndex = 11
        '
        'txt_aktds
        '
        Me.txt_aktds.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_aktds.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_aktds.ForeColor = System.Drawing.Color.Black
        Me.txt_aktds.Location = New System.Drawing.Point(300, 236)
        Me.txt_aktds.Name = "txt_aktds"
        Me.txt_aktds.ReadOnly = True
        Me.txt_aktds.Size = New System.Drawing.Size(77, 23)
        Me.txt_aktds.TabIndex = 13
        Me.txt_aktds.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_fertig
        '
        Me.lbl_fertig.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fertig.ForeColor = System.Drawing.Color.Red
        Me.lbl_fertig.Location = New System.Drawing.Point(23, 428)
        Me.lbl_fertig.Name = "lbl_fertig"
        Me.lbl_fertig.Size = New System.Drawing.Size(402, 29)
        Me.lbl_fertig.TabIndex = 20
        Me.lbl_fertig.Text = "Es sind Fehler aufgetreten"
        Me.lbl_fertig.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_fertig.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'opt_ort
        '
        Me.opt_ort.AutoSize = True
        Me.opt_ort.Enabled = False
        Me.opt_ort.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_ort.ForeColor = System.Drawing.Color.Blue
        Me.opt_ort.Location = New System.Drawing.Point(170, 49)
        Me.opt_ort.Name = "opt_ort"
        Me.opt_ort.Size = New System.Drawing.Size(54, 22)
        Me.opt_ort.TabIndex = 21
        Me.opt_ort.Text = "Ort"
        Me.opt_ort.UseVisualStyleBackColor = True
        Me.opt_ort.Visible = False
        '
        'opt_strasse
        '
        Me.opt_strasse.AutoSize = True
        Me.opt_strasse.Enabled = False
        Me.opt_strasse.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_strasse.ForeColor = System.Drawing.Color.Blue
        Me.opt_strasse.Location = New System.Drawing.Point(234, 49)
        Me.opt_strasse.Name = "opt_strasse"
        Me.opt_strasse.Size = New System.Drawing.Size(90, 22)
        Me.opt_strasse.TabIndex = 22
        Me.opt_strasse.Text = "Strasse"
        Me.opt_strasse.UseVisualStyleBackColor = True
        Me.opt_strasse.Visible = False
        '
        'Bild_Status
        '
        Me.Bild_Status.Image = My.Resources.Resources.Actions_help_about_icon_32
        Me.Bild_Status.Location = New System.Drawing.Point(28, 342)
        Me.Bild_Status.Name = "Bild_Status"
        Me.Bild_Status.Size = New System.Drawing.Size(37, 35)
        Me.Bild_Status.TabIndex = 36
        Me.Bild_Status.TabStop = False
        '
        'txt_ewotreffer
        '
        Me.txt_ewotreffer.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_ewotreffer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ewotreffer.ForeColor = System.Drawing.Color.Black
        Me.txt_ewotreffer.Location = New System.Drawing.Point(136, 303)
        Me.txt_ewotreffer.Name = "txt_ewotreffer"
        Me.txt_ewotreffer.ReadOnly = True
        Me.txt_ewotreffer.Size = New System.Drawing.Size(507, 23)
        Me.txt_ewotreffer.TabIndex = 37
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(30, 306)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.TabIndex = 38
        Me.Label6.Text = "letzter Treffer"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(30, 272)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(105, 16)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = "aktuelle Suche"
        '
        'Version
        '
        Me.Version.AutoSize = True
        Me.Version.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.Location = New System.Drawing.Point(12, 5)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(55, 16)
        Me.Version.TabIndex = 40
        Me.Version.Text = "Version"
        '
        'ktr_alle_strassen
        '
        Me.ktr_alle_strassen.AutoSize = True
        Me.ktr_alle_strassen.Enabled = False
        Me.ktr_alle_strassen.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ktr_alle_strassen.ForeColor = System.Drawing.Color.Blue
        Me.ktr_alle_strassen.Location = New System.Drawing.Point(170, 77)
        Me.ktr_alle_strassen.Name = "ktr_alle_strassen"
        Me.ktr_alle_strassen.Size = New System.Drawing.Size(255, 22)
        Me.ktr_alle_strassen.TabIndex = 41
        Me.ktr_alle_strassen.Text = "alle Strasse berücksichtigen"
        Me.ktr_alle_strassen.UseVisualStyleBackColor = True
        Me.ktr_alle_strassen.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(421, 135)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 16)
        Me.Label10.TabIndex = 72
        Me.Label10.Text = "Abfragegrund"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(192, 135)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 16)
        Me.Label11.TabIndex = 71
        Me.Label11.Text = "Aktenzeichen"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(14, 135)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 16)
        Me.Label12.TabIndex = 70
        Me.Label12.Text = "Nutzer"
        '
        'txt_grund
        '
        Me.txt_grund.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_grund.Location = New System.Drawing.Point(523, 132)
        Me.txt_grund.Name = "txt_grund"
        Me.txt_grund.Size = New System.Drawing.Size(120, 23)
        Me.txt_grund.TabIndex = 69
        '
        'txt_akte
        '
        Me.txt_akte.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_akte.Location = New System.Drawing.Point(300, 132)
        Me.txt_akte.Name = "txt_akte"
        Me.txt_akte.Size = New System.Drawing.Size(110, 23)
        Me.txt_akte.TabIndex = 68
        '
        'txt_nutzer
        '
        Me.txt_nutzer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nutzer.Location = New System.Drawing.Point(67, 132)
        Me.txt_nutzer.Name = "txt_nutzer"
        Me.txt_nutzer.Size = New System.Drawing.Size(98, 23)
        Me.txt_nutzer.TabIndex = 67
        '
        'frm_Daten_abgleich
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(659, 480)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txt_grund)
        Me.Controls.Add(Me.txt_akte)
        Me.Controls.Add(Me.txt_nutzer)
        Me.Controls.Add(Me.ktr_alle_strassen)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt_ewotreffer)
        Me.Controls.Add(Me.Bild_Status)
        Me.Controls.Add(Me.opt_strasse)
        Me.Controls.Add(Me.opt_ort)
        Me.Controls.Add(Me.lbl_fertig)
        Me.Controls.Add(Me.txt_aktds)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt_treffer)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_anzds)
        Me.Controls.Add(Me.txt_status)
        Me.Controls.Add(Me.btn_abgleich)
        Me.Controls.Add(Me.btn_fzu)
        Me.Controls.Add(Me.prg_bar)
        Me.Controls.Add(Me.txt_person)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_suche)
        Me.Name = "frm_Daten_abgleich"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Abgleich mit MESO Datenbestand"
        CType(Me.Bild_Status, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_suche As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_person As System.Windows.Forms.TextBox
    Friend WithEvents prg_bar As System.Windows.Forms.ProgressBar
    Friend WithEvents btn_fzu As System.Windows.Forms.Button
    Friend WithEvents btn_abgleich As System.Windows.Forms.Button
    Friend WithEvents txt_status As System.Windows.Forms.TextBox
    Friend WithEvents txt_anzds As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_treffer As System.Windows.Forms.TextBox
    Friend WithEvents txt_aktds As System.Windows.Forms.TextBox
    Friend WithEvents lbl_fertig As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents opt_ort As System.Windows.Forms.CheckBox
    Friend WithEvents opt_strasse As System.Windows.Forms.CheckBox
    Friend WithEvents Bild_Status As System.Windows.Forms.PictureBox
    Friend WithEvents txt_ewotreffer As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents ktr_alle_strassen As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_grund As System.Windows.Forms.TextBox
    Friend WithEvents txt_akte As System.Windows.Forms.TextBox
    Friend WithEvents txt_nutzer As System.Windows.Forms.TextBox
End Class
