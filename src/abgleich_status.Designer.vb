<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class abgleich_status
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txt_anz_db = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_anz_verstorben = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_anz_verzogen = New System.Windows.Forms.TextBox()
        Me.prg_1 = New System.Windows.Forms.ProgressBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_aktiv = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_no_treffer = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_ende = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_start = New System.Windows.Forms.TextBox()
        Me.lbl_fertig = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_packet = New System.Windows.Forms.TextBox()
        Me.txt_status = New System.Windows.Forms.RichTextBox()
        Me.bild_begin = New System.Windows.Forms.PictureBox()
        Me.Bild_Status = New System.Windows.Forms.PictureBox()
        Me.btn_fzu = New System.Windows.Forms.Button()
        Me.btn_abgleich = New System.Windows.Forms.Button()
        Me.bild_ende = New System.Windows.Forms.PictureBox()
        Me.txt_akt_ds = New System.Windows.Forms.RichTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Version = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_grund = New System.Windows.Forms.TextBox()
        Me.txt_akte = New System.Windows.Forms.TextBox()
        Me.txt_nutzer = New System.Windows.Forms.TextBox()
        CType(Me.bild_begin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bild_Status, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bild_ende, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txt_anz_db
        '
        Me.txt_anz_db.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_anz_db.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_anz_db.Location = New System.Drawing.Point(551, 346)
        Me.txt_anz_db.Name = "txt_anz_db"
        Me.txt_anz_db.ReadOnly = True
        Me.txt_anz_db.Size = New System.Drawing.Size(82, 23)
        Me.txt_anz_db.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(334, 349)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(201, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Anzahl Einträge in Datenbank"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(370, 283)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Status verstorben:"
        '
        'txt_anz_verstorben
        '
        Me.txt_anz_verstorben.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_anz_verstorben.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_anz_verstorben.Location = New System.Drawing.Point(551, 280)
        Me.txt_anz_verstorben.Name = "txt_anz_verstorben"
        Me.txt_anz_verstorben.ReadOnly = True
        Me.txt_anz_verstorben.Size = New System.Drawing.Size(82, 23)
        Me.txt_anz_verstorben.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(370, 316)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Status verzogen:"
        '
        'txt_anz_verzogen
        '
        Me.txt_anz_verzogen.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_anz_verzogen.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_anz_verzogen.Location = New System.Drawing.Point(551, 313)
        Me.txt_anz_verzogen.Name = "txt_anz_verzogen"
        Me.txt_anz_verzogen.ReadOnly = True
        Me.txt_anz_verzogen.Size = New System.Drawing.Size(82, 23)
        Me.txt_anz_verzogen.TabIndex = 5
        '
        'prg_1
        '
        Me.prg_1.Location = New System.Drawing.Point(59, 381)
        Me.prg_1.Name = "prg_1"
        Me.prg_1.Size = New System.Drawing.Size(574, 25)
        Me.prg_1.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(71, 284)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 16)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Status Aktiv"
        '
        'txt_aktiv
        '
        Me.txt_aktiv.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_aktiv.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_aktiv.Location = New System.Drawing.Point(189, 280)
        Me.txt_aktiv.Name = "txt_aktiv"
        Me.txt_aktiv.ReadOnly = True
        Me.txt_aktiv.Size = New System.Drawing.Size(82, 23)
        Me.txt_aktiv.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(71, 319)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 16)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "nicht gefunden"
        '
        'txt_no_treffer
        '
        Me.txt_no_treffer.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_no_treffer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_no_treffer.ForeColor = System.Drawing.Color.Red
        Me.txt_no_treffer.Location = New System.Drawing.Point(189, 312)
        Me.txt_no_treffer.Name = "txt_no_treffer"
        Me.txt_no_treffer.ReadOnly = True
        Me.txt_no_treffer.Size = New System.Drawing.Size(82, 23)
        Me.txt_no_treffer.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(370, 242)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 16)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Ende"
        '
        'txt_ende
        '
        Me.txt_ende.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_ende.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ende.ForeColor = System.Drawing.Color.Black
        Me.txt_ende.Location = New System.Drawing.Point(493, 238)
        Me.txt_ende.Name = "txt_ende"
        Me.txt_ende.ReadOnly = True
        Me.txt_ende.Size = New System.Drawing.Size(140, 23)
        Me.txt_ende.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(71, 238)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 16)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Beginn"
        '
        'txt_start
        '
        Me.txt_start.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_start.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_start.ForeColor = System.Drawing.Color.Black
        Me.txt_start.Location = New System.Drawing.Point(189, 235)
        Me.txt_start.Name = "txt_start"
        Me.txt_start.ReadOnly = True
        Me.txt_start.Size = New System.Drawing.Size(125, 23)
        Me.txt_start.TabIndex = 17
        '
        'lbl_fertig
        '
        Me.lbl_fertig.AutoSize = True
        Me.lbl_fertig.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fertig.ForeColor = System.Drawing.Color.Red
        Me.lbl_fertig.Location = New System.Drawing.Point(239, 18)
        Me.lbl_fertig.Name = "lbl_fertig"
        Me.lbl_fertig.Size = New System.Drawing.Size(217, 29)
        Me.lbl_fertig.TabIndex = 19
        Me.lbl_fertig.Text = "Abgleich beendet"
        Me.lbl_fertig.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(71, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 16)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Packet Größe"
        '
        'txt_packet
        '
        Me.txt_packet.BackColor = System.Drawing.Color.White
        Me.txt_packet.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_packet.ForeColor = System.Drawing.Color.Black
        Me.txt_packet.Location = New System.Drawing.Point(189, 65)
        Me.txt_packet.Name = "txt_packet"
        Me.txt_packet.Size = New System.Drawing.Size(58, 23)
        Me.txt_packet.TabIndex = 20
        '
        'txt_status
        '
        Me.txt_status.Enabled = False
        Me.txt_status.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_status.ForeColor = System.Drawing.Color.Blue
        Me.txt_status.Location = New System.Drawing.Point(67, 104)
        Me.txt_status.Name = "txt_status"
        Me.txt_status.Size = New System.Drawing.Size(566, 41)
        Me.txt_status.TabIndex = 30
        Me.txt_status.Text = ""
        '
        'bild_begin
        '
        Me.bild_begin.Image = My.Resources.Resources.Desk_clock_icon_32
        Me.bild_begin.Location = New System.Drawing.Point(146, 226)
        Me.bild_begin.Name = "bild_begin"
        Me.bild_begin.Size = New System.Drawing.Size(37, 35)
        Me.bild_begin.TabIndex = 36
        Me.bild_begin.TabStop = False
        '
        'Bild_Status
        '
        Me.Bild_Status.Image = My.Resources.Resources.Actions_help_about_icon_32
        Me.Bild_Status.Location = New System.Drawing.Point(24, 104)
        Me.Bild_Status.Name = "Bild_Status"
        Me.Bild_Status.Size = New System.Drawing.Size(37, 35)
        Me.Bild_Status.TabIndex = 35
        Me.Bild_Status.TabStop = False
        '
        'btn_fzu
        '
        Me.btn_fzu.BackColor = System.Drawing.Color.LemonChiffon
        Me.btn_fzu.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_fzu.ForeColor = System.Drawing.Color.Blue
        Me.btn_fzu.Image = My.Resources.Resources.Close_2_icon_32
        Me.btn_fzu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_fzu.Location = New System.Drawing.Point(511, 12)
        Me.btn_fzu.Name = "btn_fzu"
        Me.btn_fzu.Size = New System.Drawing.Size(130, 45)
        Me.btn_fzu.TabIndex = 8
        Me.btn_fzu.Text = "Beenden"
        Me.btn_fzu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_fzu.UseVisualStyleBackColor = False
        '
        'btn_abgleich
        '
        Me.btn_abgleich.BackColor = System.Drawing.Color.MediumAquamarine
        Me.btn_abgleich.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_abgleich.ForeColor = System.Drawing.Color.Green
        Me.btn_abgleich.Image = My.Resources.Resources.transfert_natural_icon_32
        Me.btn_abgleich.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_abgleich.Location = New System.Drawing.Point(433, 435)
        Me.btn_abgleich.Name = "btn_abgleich"
        Me.btn_abgleich.Size = New System.Drawing.Size(200, 45)
        Me.btn_abgleich.TabIndex = 1
        Me.btn_abgleich.Text = "Abgleich Starten  "
        Me.btn_abgleich.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_abgleich.UseVisualStyleBackColor = False
        '
        'bild_ende
        '
        Me.bild_ende.Image = My.Resources.Resources.Desk_clock_icon_32
        Me.bild_ende.Location = New System.Drawing.Point(450, 226)
        Me.bild_ende.Name = "bild_ende"
        Me.bild_ende.Size = New System.Drawing.Size(37, 35)
        Me.bild_ende.TabIndex = 37
        Me.bild_ende.TabStop = False
        '
        'txt_akt_ds
        '
        Me.txt_akt_ds.Enabled = False
        Me.txt_akt_ds.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_akt_ds.ForeColor = System.Drawing.Color.Blue
        Me.txt_akt_ds.Location = New System.Drawing.Point(154, 161)
        Me.txt_akt_ds.Name = "txt_akt_ds"
        Me.txt_akt_ds.Size = New System.Drawing.Size(479, 59)
        Me.txt_akt_ds.TabIndex = 38
        Me.txt_akt_ds.Text = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(35, 164)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 16)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "aktuelle Daten"
        '
        'Version
        '
        Me.Version.AutoSize = True
        Me.Version.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.Location = New System.Drawing.Point(10, 9)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(55, 16)
        Me.Version.TabIndex = 40
        Me.Version.Text = "Version"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 481)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 16)
        Me.Label10.TabIndex = 66
        Me.Label10.Text = "Abfragegrund"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(14, 450)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 16)
        Me.Label11.TabIndex = 65
        Me.Label11.Text = "Aktenzeichen"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(14, 421)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 16)
        Me.Label12.TabIndex = 64
        Me.Label12.Text = "Nutzer"
        '
        'txt_grund
        '
        Me.txt_grund.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_grund.Location = New System.Drawing.Point(113, 478)
        Me.txt_grund.Name = "txt_grund"
        Me.txt_grund.Size = New System.Drawing.Size(178, 23)
        Me.txt_grund.TabIndex = 63
        '
        'txt_akte
        '
        Me.txt_akte.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_akte.Location = New System.Drawing.Point(113, 447)
        Me.txt_akte.Name = "txt_akte"
        Me.txt_akte.Size = New System.Drawing.Size(178, 23)
        Me.txt_akte.TabIndex = 62
        '
        'txt_nutzer
        '
        Me.txt_nutzer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nutzer.Location = New System.Drawing.Point(113, 418)
        Me.txt_nutzer.Name = "txt_nutzer"
        Me.txt_nutzer.Size = New System.Drawing.Size(178, 23)
        Me.txt_nutzer.TabIndex = 61
        '
        'abgleich_status
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(705, 530)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txt_grund)
        Me.Controls.Add(Me.txt_akte)
        Me.Controls.Add(Me.txt_nutzer)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txt_akt_ds)
        Me.Controls.Add(Me.bild_ende)
        Me.Controls.Add(Me.bild_begin)
        Me.Controls.Add(Me.Bild_Status)
        Me.Controls.Add(Me.txt_status)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt_packet)
        Me.Controls.Add(Me.lbl_fertig)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txt_start)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_ende)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt_no_treffer)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_aktiv)
        Me.Controls.Add(Me.btn_fzu)
        Me.Controls.Add(Me.prg_1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_anz_verzogen)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_anz_verstorben)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_abgleich)
        Me.Controls.Add(Me.txt_anz_db)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "abgleich_status"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Abgleich Status"
        CType(Me.bild_begin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bild_Status, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bild_ende, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txt_anz_db As TextBox
    Friend WithEvents btn_abgleich As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_anz_verstorben As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txt_anz_verzogen As TextBox
    Friend WithEvents prg_1 As ProgressBar
    Friend WithEvents btn_fzu As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents txt_aktiv As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txt_no_treffer As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txt_ende As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txt_start As TextBox
    Friend WithEvents lbl_fertig As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Label6 As Label
    Friend WithEvents txt_packet As TextBox
    Friend WithEvents txt_status As RichTextBox
    Friend WithEvents Bild_Status As PictureBox
    Friend WithEvents bild_begin As PictureBox
    Friend WithEvents bild_ende As PictureBox
    Friend WithEvents txt_akt_ds As RichTextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Version As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents txt_grund As TextBox
    Friend WithEvents txt_akte As TextBox
    Friend WithEvents txt_nutzer As TextBox
End Class
