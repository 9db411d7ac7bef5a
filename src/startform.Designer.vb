<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class startform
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(startform))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_winnutzer = New System.Windows.Forms.Label()
        Me.lbl_mesonutzer = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_status = New System.Windows.Forms.Label()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.btn_ende = New System.Windows.Forms.Button()
        Me.Version = New System.Windows.Forms.Label()
        Me.bild_db_fehler = New System.Windows.Forms.PictureBox()
        Me.bild_db_gruen = New System.Windows.Forms.PictureBox()
        Me.bild_db_grau = New System.Windows.Forms.PictureBox()
        Me.bild_ini_gruen = New System.Windows.Forms.PictureBox()
        Me.bild_ini_grau = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.bild_ini_fehler = New System.Windows.Forms.PictureBox()
        CType(Me.bild_db_fehler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bild_db_gruen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bild_db_grau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bild_ini_gruen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bild_ini_grau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bild_ini_fehler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label1.Location = New System.Drawing.Point(99, 98)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(366, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Prüfe Verbindung zur Datenbank"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label3.Location = New System.Drawing.Point(99, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(369, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Lese Einstellungen aus ini -Datei"
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'lbl_winnutzer
        '
        Me.lbl_winnutzer.AutoSize = True
        Me.lbl_winnutzer.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_winnutzer.ForeColor = System.Drawing.Color.PaleVioletRed
        Me.lbl_winnutzer.Location = New System.Drawing.Point(128, 246)
        Me.lbl_winnutzer.Name = "lbl_winnutzer"
        Me.lbl_winnutzer.Size = New System.Drawing.Size(150, 18)
        Me.lbl_winnutzer.TabIndex = 9
        Me.lbl_winnutzer.Text = "Windows-Nutzer:"
        '
        'lbl_mesonutzer
        '
        Me.lbl_mesonutzer.AutoSize = True
        Me.lbl_mesonutzer.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mesonutzer.ForeColor = System.Drawing.Color.PaleVioletRed
        Me.lbl_mesonutzer.Location = New System.Drawing.Point(128, 280)
        Me.lbl_mesonutzer.Name = "lbl_mesonutzer"
        Me.lbl_mesonutzer.Size = New System.Drawing.Size(122, 18)
        Me.lbl_mesonutzer.TabIndex = 10
        Me.lbl_mesonutzer.Text = "MESO-Nutzer:"
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'lbl_status
        '
        Me.lbl_status.AutoSize = True
        Me.lbl_status.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_status.ForeColor = System.Drawing.Color.Blue
        Me.lbl_status.Location = New System.Drawing.Point(55, 188)
        Me.lbl_status.Name = "lbl_status"
        Me.lbl_status.Size = New System.Drawing.Size(164, 18)
        Me.lbl_status.TabIndex = 11
        Me.lbl_status.Text = "Programm Modul:"
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'btn_ende
        '
        Me.btn_ende.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ende.ForeColor = System.Drawing.Color.Red
        Me.btn_ende.Image = My.Resources.Resources.Close_2_icon_32
        Me.btn_ende.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ende.Location = New System.Drawing.Point(58, 323)
        Me.btn_ende.Name = "btn_ende"
        Me.btn_ende.Size = New System.Drawing.Size(574, 42)
        Me.btn_ende.TabIndex = 12
        Me.btn_ende.Text = "Programm beenden"
        Me.btn_ende.UseVisualStyleBackColor = True
        Me.btn_ende.Visible = False
        '
        'Version
        '
        Me.Version.AutoSize = True
        Me.Version.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.ForeColor = System.Drawing.Color.Blue
        Me.Version.Location = New System.Drawing.Point(100, 137)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(146, 13)
        Me.Version.TabIndex = 13
        Me.Version.Text = "Version vom 30.01.2020"
        '
        'bild_db_fehler
        '
        Me.bild_db_fehler.Image = My.Resources.Resources.Button_Blank_Red_icon_48
        Me.bild_db_fehler.Location = New System.Drawing.Point(550, 80)
        Me.bild_db_fehler.Name = "bild_db_fehler"
        Me.bild_db_fehler.Size = New System.Drawing.Size(61, 50)
        Me.bild_db_fehler.TabIndex = 22
        Me.bild_db_fehler.TabStop = False
        '
        'bild_db_gruen
        '
        Me.bild_db_gruen.Image = My.Resources.Resources.Aqua_Ball_Green_icon_48
        Me.bild_db_gruen.Location = New System.Drawing.Point(550, 80)
        Me.bild_db_gruen.Name = "bild_db_gruen"
        Me.bild_db_gruen.Size = New System.Drawing.Size(61, 50)
        Me.bild_db_gruen.TabIndex = 21
        Me.bild_db_gruen.TabStop = False
        '
        'bild_db_grau
        '
        Me.bild_db_grau.Image = My.Resources.Resources.Button_Blank_Gray_icon_48
        Me.bild_db_grau.Location = New System.Drawing.Point(550, 79)
        Me.bild_db_grau.Name = "bild_db_grau"
        Me.bild_db_grau.Size = New System.Drawing.Size(61, 50)
        Me.bild_db_grau.TabIndex = 20
        Me.bild_db_grau.TabStop = False
        '
        'bild_ini_gruen
        '
        Me.bild_ini_gruen.Image = My.Resources.Resources.Aqua_Ball_Green_icon_48
        Me.bild_ini_gruen.Location = New System.Drawing.Point(550, 23)
        Me.bild_ini_gruen.Name = "bild_ini_gruen"
        Me.bild_ini_gruen.Size = New System.Drawing.Size(61, 50)
        Me.bild_ini_gruen.TabIndex = 19
        Me.bild_ini_gruen.TabStop = False
        '
        'bild_ini_grau
        '
        Me.bild_ini_grau.Image = My.Resources.Resources.Button_Blank_Gray_icon_48
        Me.bild_ini_grau.Location = New System.Drawing.Point(550, 22)
        Me.bild_ini_grau.Name = "bild_ini_grau"
        Me.bild_ini_grau.Size = New System.Drawing.Size(61, 50)
        Me.bild_ini_grau.TabIndex = 16
        Me.bild_ini_grau.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Misc_Download_Database_icon_48
        Me.PictureBox2.Location = New System.Drawing.Point(22, 78)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(61, 50)
        Me.PictureBox2.TabIndex = 15
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(22, 23)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(49, 49)
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'bild_ini_fehler
        '
        Me.bild_ini_fehler.Image = My.Resources.Resources.Button_Blank_Red_icon_48
        Me.bild_ini_fehler.Location = New System.Drawing.Point(550, 22)
        Me.bild_ini_fehler.Name = "bild_ini_fehler"
        Me.bild_ini_fehler.Size = New System.Drawing.Size(61, 50)
        Me.bild_ini_fehler.TabIndex = 23
        Me.bild_ini_fehler.TabStop = False
        '
        'startform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(712, 393)
        Me.Controls.Add(Me.bild_ini_fehler)
        Me.Controls.Add(Me.bild_db_fehler)
        Me.Controls.Add(Me.bild_db_gruen)
        Me.Controls.Add(Me.bild_db_grau)
        Me.Controls.Add(Me.bild_ini_gruen)
        Me.Controls.Add(Me.bild_ini_grau)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.btn_ende)
        Me.Controls.Add(Me.lbl_status)
        Me.Controls.Add(Me.lbl_mesonutzer)
        Me.Controls.Add(Me.lbl_winnutzer)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Name = "startform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Willkommen bei MESO WEB"
        CType(Me.bild_db_fehler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bild_db_gruen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bild_db_grau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bild_ini_gruen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bild_ini_grau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bild_ini_fehler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lbl_winnutzer As System.Windows.Forms.Label
    Friend WithEvents lbl_mesonutzer As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents lbl_status As System.Windows.Forms.Label
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents btn_ende As System.Windows.Forms.Button
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents bild_ini_grau As System.Windows.Forms.PictureBox
    Friend WithEvents bild_ini_gruen As System.Windows.Forms.PictureBox
    Friend WithEvents bild_db_gruen As System.Windows.Forms.PictureBox
    Friend WithEvents bild_db_grau As System.Windows.Forms.PictureBox
    Friend WithEvents bild_db_fehler As System.Windows.Forms.PictureBox
    Friend WithEvents bild_ini_fehler As System.Windows.Forms.PictureBox
End Class
